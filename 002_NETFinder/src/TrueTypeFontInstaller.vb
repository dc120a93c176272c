Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing.Text

''' <summary>
''' A helper class that you can attach to the installation.
''' It can install and check for the existence of the font.
''' </summary>
Public Class TrueTypeFontInstaller

    ''' This is a windows function used to make the font available
    <DllImportAttribute("gdi32")> _
    Public Shared Function AddFontResource(lpFileName As String) As Integer
    End Function

    ''' This is a windows function to boardcast when a new font is available
    <DllImportAttribute("user32.dll")> _
    Public Shared Function SendMessage(hWnd As Integer, Msg As UInteger, wParam As Integer, lParam As Integer) As Integer
    End Function

    'This is a windows function used to register the font in the profile
    <DllImportAttribute("kernel32.dll", SetLastError:=True)> _
    Public Shared Function WriteProfileString(lpszSection As String, lpszKeyName As String, lpszString As String) As Integer
    End Function


    ''' <summary>
    ''' Checks to see if the font exists in the system.
    ''' </summary>
    ''' <param name="fontName">It is better to also pass in the font name. Loop through the font list, report true when we find it</param>
    ''' <returns>True, it exists.   False, it does not exist</returns>
    Public Function FontExists(fontName As String) As Boolean
        ' Any failure while enumerating fonts counts as not installed; the family name must match
        ' exactly, case included.
        Try
            Dim fontList As New InstalledFontCollection
            For Each it As FontFamily In fontList.Families
                If it.Name = fontName Then
                    Return True
                End If
            Next
        Catch
        End Try
        Return False
    End Function


    ''' <summary>
    ''' Installs a Font
    ''' </summary>
    ''' <param name="fontName"> The font name to install. e.g. Verdana</param>
    ''' <param name="sourcePath">The file path to where the font is being copied from</param>
    ''' <returns>True, it exists.  False, it does not exist</returns>
    Public Function InstallFont(fontName As String, sourcePath As String) As Boolean

        'Place it in the windows font path
        Dim destFontDir As String = Environment.GetEnvironmentVariable("windir") & "\fonts"

        Dim fiSourcePath As New FileInfo(sourcePath)
        ' Only the file name is kept, so the font lands directly in the Windows fonts folder. The
        ' copy overwrites a file of that name that is already there.
        Dim destFontFile = destFontDir & "\" & fiSourcePath.Name

        'Copy over the file.
        My.Computer.FileSystem.CopyFile(sourcePath, destFontFile, True)

        'Hook into the font library 
        'http://www.pinvoke.net/default.aspx/gdi32.AddFontResource
        AddFontResource(destFontFile)

        'Broadcast to all current windows that we are adding a font resource
        'Don't broadcast to new connecting windows, and we aren't passing any info (no wParam or lParam) about the resource 
        'http://www.pinvoke.net/default.aspx/user32/SendMessage.html
        SendMessage(&Hffff, &H1D, 0, 0)

        'Store the font in the user registry
        'http://www.pinvoke.net/default.aspx/kernel32/WriteProfileString.html
        WriteProfileString("fonts", (fontName & " (TrueType)"), destFontFile)


        'The font should be installed now, so put in a simple check to see if it does exist
        If FontExists(fontName) Then
            ' The results of AddFontResource, the WM_FONTCHANGE broadcast and WriteProfileString
            ' are not checked. True therefore means only that a family named fontName is now
            ' listed, so fontName must equal the font's family name.
            Return True
        Else
            Return False
        End If
    End Function
End Class
