Imports System.IO
Imports System.Text

''' <summary>
''' Runs the SQL Server stand-in (stubs/SqlServerStandIn, built with the solution) under mono on a free
''' port of 127.0.0.1, with a fresh data folder and database/Main.sql and database/Inport.sql as the
''' scripts of IXDEZO_DB and INPORT_DB; stops it and deletes the folder on Dispose. Use it as an xunit
''' class fixture: Implements IClassFixture(Of SqlServerStandIn).
''' </summary>
Public Class SqlServerStandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly DataFolder As String
    Private ReadOnly server As Process
    Private ReadOnly output As New StringBuilder()

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "Weighing.slnx"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim config As String = If(AppDomain.CurrentDomain.BaseDirectory.Contains("Release"), "Release", "Debug")
        Dim exe As String = Path.Combine(root, "stubs", "SqlServerStandIn", "bin", config, "net48", "SqlServerStandIn.exe")
        DataFolder = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        Dim ready As New Threading.ManualResetEventSlim()
        Dim found As Integer = 0
        server = New Process()
        server.StartInfo = New ProcessStartInfo("mono", String.Format("""{0}"" --port 0 --data ""{1}"" --script IXDEZO_DB=""{2}"" --script INPORT_DB=""{3}""",
            exe, DataFolder, Path.Combine(root, "database", "Main.sql"), Path.Combine(root, "database", "Inport.sql"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim onLine As DataReceivedEventHandler =
            Sub(s, e)
                If e.Data Is Nothing Then Return
                SyncLock output
                    output.AppendLine(e.Data)
                End SyncLock
                Dim m = Text.RegularExpressions.Regex.Match(e.Data, "^listening on [\d.]+:(\d+)")
                If m.Success Then found = CInt(m.Groups(1).Value) : ready.Set()
            End Sub
        AddHandler server.OutputDataReceived, onLine
        AddHandler server.ErrorDataReceived, onLine
        server.Start()
        server.BeginOutputReadLine()
        server.BeginErrorReadLine()
        If Not ready.Wait(30000) Then
            Dispose()
            Throw New InvalidOperationException("SQL Server stand-in did not start: " & exe & vbLf & Log)
        End If
        Port = found
    End Sub

    ''' <summary>SQL login connection string to one database of the stand-in.</summary>
    Public Function ConnectionString(database As String) As String
        Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=" & database & ";User ID=sa;Password=sa;Connect Timeout=30"
    End Function

    ''' <summary>The main database (IXDEZO_DB: Transactions, Devices, Connections, UserData, InportSettings).</summary>
    Public ReadOnly Property MainConnectionString As String
        Get
            Return ConnectionString("IXDEZO_DB")
        End Get
    End Property

    ''' <summary>The import source database (INPORT_DB: PackageRecord).</summary>
    Public ReadOnly Property InportConnectionString As String
        Get
            Return ConnectionString("INPORT_DB")
        End Get
    End Property

    ''' <summary>What the stand-in wrote so far (its stdout and stderr).</summary>
    Public ReadOnly Property Log As String
        Get
            SyncLock output
                Return output.ToString()
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Data.SqlClient.SqlConnection.ClearAllPools()
        Try
            If Not server.HasExited Then server.Kill() : server.WaitForExit(10000)
        Catch ex As InvalidOperationException
        End Try
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub

End Class
