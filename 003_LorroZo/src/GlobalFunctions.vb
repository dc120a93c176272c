Imports System.Text.RegularExpressions

Module GlobalFunctions

    Public Function CheckUrlHttp(ByVal url As String) As Boolean
        Dim isMatch As Boolean
        Dim pattern As String = "http(s)?://([\w+?\.\w+])+([a-zA-Z0-9\~\!\@\#\$\%\^\&\*\(\)_\-\=\+\\\/\?\.\:\;\'\,]*)?"
        If Regex.IsMatch(url, pattern) Then
            isMatch = True
        Else
            isMatch = False
        End If
        Return isMatch
    End Function

    ''' <summary>
    ''' Appends one tab-separated line per exception. A log over 1,000,000 bytes is replaced by the
    ''' new entry. Errors here are swallowed so logging never throws to the caller.
    ''' </summary>
    Public Sub WriteLog(ByVal ex As Exception)
        Try
            Dim exText As String
            ' Fields are joined by double tabs and only the message ends with vbNewLine. Date and
            ' time use the current culture's short formats.
            exText = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
            exText = exText & "Application: " & My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & vbTab & vbTab
            exText = exText & "Source: " & ex.Source & vbTab & vbTab
            exText = exText & "Message: " & ex.Message & vbNewLine
            Dim filePath As String = My.Application.Info.DirectoryPath
            ' AndAlso skips the size read when no log exists yet. That first write then takes the
            ' append branch, which creates the file.
            If My.Computer.FileSystem.FileExists(filePath + "\" + My.Application.Info.AssemblyName + ".log") AndAlso _
            My.Computer.FileSystem.GetFileInfo(filePath + "\" + My.Application.Info.AssemblyName + ".log").Length > 1000000 Then
                My.Computer.FileSystem.WriteAllText(filePath + "\" + My.Application.Info.AssemblyName + ".log", exText, False)
            Else
                My.Computer.FileSystem.WriteAllText(filePath + "\" + My.Application.Info.AssemblyName + ".log", exText, True)
            End If
        Catch
        End Try
    End Sub

End Module
