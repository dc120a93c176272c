' Shared helpers: the volume units with their display labels, and WriteLog, which writes one
' tab-separated line per exception to a .log file named after the assembly, in the executable's
' folder.
Imports System.IO
Module GlobalFunctions

    Public Enum UM_VOL As Integer
        MM
        CM
        DM
        MT
    End Enum

    ''' <summary>
    ''' Indexed by UM_VOL value: MM (0) gives "mm" and MT (3) gives "m".
    ''' </summary>
    Public ReadOnly UM() As String = {"mm", "cm", "dm", "m"}

    Public Sub WriteLog(ByVal ex As Exception)
        Try
            Dim message As String = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
            message &= "Application: " & My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & vbTab & vbTab
            message &= "Source: " & ex.Source & vbTab & vbTab
            message &= "Message: " & ex.Message & vbCrLf
            Dim path As String = My.Application.Info.DirectoryPath
            ' Past 1,000,000 bytes the next entry is written with append False, so the log
            ' restarts with that single line; any failure while logging is swallowed by the empty
            ' Catch.
            If My.Computer.FileSystem.FileExists(path & "\" & My.Application.Info.AssemblyName & ".log") AndAlso _
            My.Computer.FileSystem.GetFileInfo(path & "\" & My.Application.Info.AssemblyName & ".log").Length > 1000000 Then
                My.Computer.FileSystem.WriteAllText(path & "\" & My.Application.Info.AssemblyName & ".log", message, False)
            Else
                My.Computer.FileSystem.WriteAllText(path & "\" & My.Application.Info.AssemblyName & ".log", message, True)
            End If
        Catch
        End Try
    End Sub

End Module
