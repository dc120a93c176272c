' SqlServerStandIn: a stand-in for SQL Server over SQLite, for this project's tests and local runs.
' It speaks enough TDS 7.4 for Mono's SqlClient (pre-login, SQL login, SQL batches, RPC sp_executesql,
' transaction requests, attention, errors) and hands every statement to SQLite (Mono.Data.Sqlite), one
' SQLite file per database name given at login. It rewrites only what SQLite does not take: TOP into
' LIMIT, SCOPE_IDENTITY() into last_insert_rowid(), INT IDENTITY keys in DDL and N'...' literals.
' Usage: mono SqlServerStandIn.exe [--port 1433] [--bind 127.0.0.1] [--data DIR] [--script DB=FILE]...
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program

    Public DataDir As String = "data"
    Public ReadOnly Scripts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly CreateLock As New Object

    Public Function Main(args As String()) As Integer
        Dim port As Integer = 1433, bind As String = "127.0.0.1"
        Dim i As Integer = 0
        While i < args.Length - 1
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--bind" : bind = args(i + 1)
                Case "--data" : DataDir = args(i + 1)
                Case "--script"
                    Dim kv = args(i + 1).Split({"="c}, 2)
                    Scripts(kv(0)) = Path.GetFullPath(kv(1))
                Case Else
                    Console.Error.WriteLine("unknown option " & args(i)) : Return 2
            End Select
            i += 2
        End While
        Directory.CreateDirectory(DataDir)
        Dim listener As New TcpListener(IPAddress.Parse(bind), port)
        listener.Start()
        Console.WriteLine("listening on " & bind & ":" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session(client).Run())
            t.IsBackground = True
            t.Start()
        Loop
    End Function

    ''' <summary>Opens the SQLite file of a database, creating it (and running its script) when new.</summary>
    Public Function OpenDatabase(name As String) As Mono.Data.Sqlite.SqliteConnection
        Dim safe As String = Text.RegularExpressions.Regex.Replace(name, "[^A-Za-z0-9_.-]", "_")
        Dim file As String = Path.Combine(DataDir, safe & ".sqlite")
        SyncLock CreateLock
            Dim isNew As Boolean = Not IO.File.Exists(file)
            Dim conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";Version=3;Journal Mode=WAL")
            conn.Open()
            Sql.NonQuery(conn, "PRAGMA busy_timeout=20000")
            If isNew Then
                Try
                    Sql.NonQuery(conn, "PRAGMA journal_mode=WAL")
                    If Scripts.ContainsKey(name) Then
                        Console.WriteLine("creating " & name & " from " & Scripts(name))
                        Dim script As String = IO.File.ReadAllText(Scripts(name))
                        For Each stmt In Sql.Split(Text.RegularExpressions.Regex.Replace(script, "(?im)^\s*GO\s*$", ";"))
                            Sql.NonQuery(conn, Sql.Rewrite(stmt))
                        Next
                    End If
                Catch
                    conn.Dispose()
                    IO.File.Delete(file)
                    Throw
                End Try
            End If
            Return conn
        End SyncLock
    End Function

End Module
