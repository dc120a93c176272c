' Turns weighing records into delimited text lines and stores them in a file, either in a local
' folder or on an HTTP or FTP server. LoadExportSettings copies the global settings into module
' fields and must run first, since until then exportEnabled is False and WriteToFile does nothing.
' WriteToFile picks a file name from one record field or from the day's date, builds the line, and
' then either appends it locally under exportLock or hands it to UploadFile on a background
' thread. UploadFile parses the server address and credentials, writes a local copy and uploads
' that copy under the same lock.
Imports System.IO
Imports System.Threading

Module ExportToFile

    Private exportEnabled As Boolean
    Private exportDirectory As String
    ''' <summary>
    ''' Holds a FILE_MODE value; exportExtension, exportDelimiter and exportSeparator are positions
    ''' into the arrays built in WriteToFile.
    ''' </summary>
    Private exportFileNameMode As Integer
    Private exportExtension As Integer
    Private exportDelimiter As Integer
    Private exportOverwrite As Boolean
    Private exportSeparator As Integer
    ''' <summary>Held while a record is written, and uploaded, so two threads never use one file at once.</summary>
    Private exportLock As New Object

    ''' <summary>
    ''' Settings are copied once, so later changes to My.GlobalSettings take effect only when this
    ''' is called again.
    ''' </summary>
    Public Sub LoadExportSettings()
        exportEnabled = My.GlobalSettings.ExportToFile
        exportDirectory = My.GlobalSettings.ExportDirectory
        exportFileNameMode = My.GlobalSettings.ExportFileNameMode
        exportExtension = My.GlobalSettings.ExportExtension
        exportDelimiter = My.GlobalSettings.ExportDelimiter
        exportSeparator = My.GlobalSettings.CurrentSeparator
        exportOverwrite = My.GlobalSettings.ExportOverwrite

        ' An empty directory setting falls back to the application's own folder.
        If exportDirectory = String.Empty Then
            exportDirectory = My.Application.Info.DirectoryPath
        End If
    End Sub

    Public Sub WriteToFile(ByVal record As DataRowView)
        If exportEnabled Then
            Try
                Dim fileName As String = String.Empty
                ' Builds a day-month-year string with two-digit day and month, so day 5 of month 3
                ' starts "05-03-" and is followed by the four-digit year.
                Dim dateOfDay As String = String.Concat(New String() {Now.Day.ToString.PadLeft(2, "0"c), "-", Now.Month.ToString.PadLeft(2, "0"c), "-", Now.Year.ToString()})
                ' GENERIC matches no Case, so fileName stays empty and becomes "WEIGHTS" below.
                Select Case exportFileNameMode
                    Case FILE_MODE.COD1, FILE_MODE.COD1_DATE
                        fileName = record("Code_1").ToString
                    Case FILE_MODE.COD2, FILE_MODE.COD2_DATE
                        fileName = record("Code_2").ToString
                    Case FILE_MODE.COD3, FILE_MODE.COD3_DATE
                        fileName = record("Code_3").ToString
                    Case FILE_MODE.COD4, FILE_MODE.COD4_DATE
                        fileName = record("Code_4").ToString
                    Case FILE_MODE.COD5, FILE_MODE.COD5_DATE
                        fileName = record("Code_5").ToString
                    Case FILE_MODE.COD6, FILE_MODE.COD6_DATE
                        fileName = record("Code_6").ToString
                    Case FILE_MODE.COD7, FILE_MODE.COD7_DATE
                        fileName = record("Code_7").ToString
                    Case FILE_MODE.COD8, FILE_MODE.COD8_DATE
                        fileName = record("Code_8").ToString
                    Case FILE_MODE.DATE_OF_DAY
                        fileName = dateOfDay
                    Case FILE_MODE.DEVICE, FILE_MODE.DEVICE_DATE
                        fileName = record("Device").ToString
                    Case FILE_MODE.PROGRESSIVE, FILE_MODE.PROGRESSIVE_DATE
                        fileName = record("Progressive").ToString
                    Case FILE_MODE.SERVER, FILE_MODE.SERVER_DATE
                        fileName = record("Workstation").ToString
                End Select
                ' An empty name gets no date suffix, even in a _DATE mode. DATE_OF_DAY is left out
                ' of the suffix test, so the date never appears twice.
                If fileName = String.Empty Then
                    fileName = "WEIGHTS"
                ElseIf exportFileNameMode = FILE_MODE.COD1_DATE Or exportFileNameMode = FILE_MODE.COD2_DATE Or exportFileNameMode = FILE_MODE.COD3_DATE _
                    Or exportFileNameMode = FILE_MODE.COD4_DATE Or exportFileNameMode = FILE_MODE.COD5_DATE Or exportFileNameMode = FILE_MODE.COD6_DATE _
                    Or exportFileNameMode = FILE_MODE.COD7_DATE Or exportFileNameMode = FILE_MODE.COD8_DATE Or exportFileNameMode = FILE_MODE.DEVICE_DATE _
                    Or exportFileNameMode = FILE_MODE.PROGRESSIVE_DATE Or exportFileNameMode = FILE_MODE.SERVER_DATE Then
                    fileName = fileName + " " + dateOfDay
                End If

                ' Indexed by exportDelimiter: 0 space, 1 comma, 2 tab, 3 semicolon. An
                ' out-of-range setting throws and is caught by the handler below, so nothing is
                ' exported.
                Dim arrayDelimiter() As String = {" ", ",", vbTab, ";"}
                ' Positions match the FILE_EXT values.
                Dim arrayExtension() As String = {".csv", ".txt", ".dat"}

                Dim arraySeparator() As String = {",", "."}
                Dim decimalSeparator As String = arraySeparator(exportSeparator)
                ' A comma decimal separator with a comma delimiter would split numbers into two
                ' columns, so "." is used instead. With separator index 0 and delimiter index 1,
                ' "12,5" is written as "12.5".
                If arraySeparator(exportSeparator) = arrayDelimiter(exportDelimiter) Then decimalSeparator = "."

                Dim recordString As String
                ' Text fields have the delimiter replaced by "_" so that each field stays one
                ' column.
                recordString = record("DateTime").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                ' Both "," and "." become the chosen separator. With separator ",", "12.5" is
                ' written "12,5".
                recordString += arrayDelimiter(exportDelimiter) + record("Net").ToString.Replace(",", decimalSeparator).Replace(".", decimalSeparator)
                recordString += arrayDelimiter(exportDelimiter) + record("Tare").ToString.Replace(",", decimalSeparator).Replace(".", decimalSeparator)
                recordString += arrayDelimiter(exportDelimiter) + record("Gross").ToString.Replace(",", decimalSeparator).Replace(".", decimalSeparator)
                recordString += arrayDelimiter(exportDelimiter) + record("Code_1").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_2").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_3").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_4").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_5").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_6").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_7").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Code_8").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Progressive").ToString
                recordString += arrayDelimiter(exportDelimiter) + record("Platform").ToString
                recordString += arrayDelimiter(exportDelimiter) + record("Pieces").ToString.Replace(",", decimalSeparator).Replace(".", decimalSeparator)
                recordString += arrayDelimiter(exportDelimiter) + record("Pmu").ToString.Replace(",", decimalSeparator).Replace(".", decimalSeparator)
                recordString += arrayDelimiter(exportDelimiter) + record("Device").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                recordString += arrayDelimiter(exportDelimiter) + record("Workstation").ToString.Replace(arrayDelimiter(exportDelimiter), "_")
                ' Each call produces exactly one line, ending with a newline.
                recordString += Environment.NewLine

                ' The prefix test ignores case. Any other value is treated as a local folder, and
                ' if that folder doesn't exist nothing is written.
                If exportDirectory.ToUpper.StartsWith("HTTP:") Or exportDirectory.ToUpper.StartsWith("FTP:") Then
                    Dim uploadThread As New Thread(AddressOf UploadFile)
                    uploadThread.IsBackground = True
                    ' UploadFile reads this array by position: 0 is the directory string, 1 is the
                    ' file name and 2 is the line.
                    uploadThread.Start(New String() {exportDirectory, CleanText(fileName) + arrayExtension(exportExtension), recordString})

                ElseIf My.Computer.FileSystem.DirectoryExists(exportDirectory) Then
                    Dim dir As String = exportDirectory
                    If Not dir.EndsWith("\") Then dir += "\"
                    SyncLock exportLock
                        ' The append flag is Not exportOverwrite, so with overwrite on each record
                        ' replaces the file and only the latest line remains.
                        My.Computer.FileSystem.WriteAllText(dir + CleanText(fileName) + arrayExtension(exportExtension), recordString, Not exportOverwrite)
                    End SyncLock
                End If
            Catch ex As Exception
                ' Any failure, such as a missing column, is logged, and the record is not
                ' exported; the caller is not told.
                WriteLog(ex)
            End Try
        End If
    End Sub

    Private Sub UploadFile(ByVal parameters As Object)
        Try
            ' Without a network nothing is done, not even the local copy.
            If My.Computer.Network.IsAvailable Then
                Dim paths() As String = CType(parameters, String())
                Dim fileString As String = paths(2)
                Dim fileExport As String = paths(1)
                Dim filePath As String = paths(0)
                Dim serverPath As String
                Dim userName As String = String.Empty
                Dim userPassword As String = String.Empty

                If filePath.Contains(";") Then
                    serverPath = filePath.Substring(0, filePath.IndexOf(";")).TrimEnd(" "c).TrimEnd("/"c)
                Else
                    serverPath = filePath.TrimEnd("/"c)
                End If
                serverPath += "/"

                ' FTP defaults to the user "anonymous". For HTTP the user name stays empty unless
                ' USER= is given.
                If serverPath.ToUpper.StartsWith("FTP:") Then userName = "anonymous"

                ' Keys are matched without regard to case, but the value keeps its original case.
                ' "...;USER=op;PASSWORD=x" gives the user "op", and the password is read the same
                ' way. An empty value such as "USER=;" leaves the default.
                If filePath.ToUpper.Contains("USER=") Then
                    Dim startIndex As Integer = filePath.ToUpper.IndexOf("USER=") + 5
                    Dim endIndex As Integer = startIndex
                    While endIndex < filePath.Length AndAlso filePath.Substring(endIndex, 1) <> ";"
                        endIndex += 1
                    End While
                    If endIndex > startIndex Then
                        userName = filePath.Substring(startIndex, endIndex - startIndex)
                    End If
                End If

                If filePath.ToUpper.Contains("PASSWORD=") Then
                    Dim startIndex As Integer = filePath.ToUpper.IndexOf("PASSWORD=") + 9
                    Dim endIndex As Integer = startIndex
                    While endIndex < filePath.Length AndAlso filePath.Substring(endIndex, 1) <> ";"
                        endIndex += 1
                    End While
                    If endIndex > startIndex Then
                        userPassword = filePath.Substring(startIndex, endIndex - startIndex)
                    End If
                End If

                ' The local copies live in the "Uploaded Files" folder under the application
                ' folder, which is created on first use.
                Dim tempPath As String = My.Application.Info.DirectoryPath + "\Uploaded Files"
                If Not My.Computer.FileSystem.DirectoryExists(tempPath) Then My.Computer.FileSystem.CreateDirectory(tempPath)
                ' The local copy accumulates lines like a local export, and the whole file is
                ' uploaded each time with a 10-second timeout and no UI. A second record waits until
                ' the first one's upload has ended.
                SyncLock exportLock
                    My.Computer.FileSystem.WriteAllText(tempPath + "\" + fileExport, fileString, Not exportOverwrite)
                    My.Computer.Network.UploadFile(tempPath + "\" + fileExport, serverPath + fileExport, userName, userPassword, False, 10000)
                End SyncLock
            End If
        Catch ex As Exception
            WriteLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces each character that Windows forbids in file names with "_", so "A/B:1" becomes
    ''' "A_B_1". A Nothing input throws inside Replace and the Catch returns an empty string.
    ''' </summary>
    Private Function CleanText(ByVal strIn As String) As String
        Try
            Return strIn.Replace("\", "_").Replace("/", "_").Replace(":", "_").Replace("*", "_").Replace("?", "_").Replace("""", "_").Replace("<", "_").Replace(">", "_").Replace("|", "_")
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Values double as indexes into arrayExtension in WriteToFile.
    ''' </summary>
    Private Enum FILE_EXT
        CSV = 0
        TXT = 1
        DAT = 2
    End Enum

    ''' <summary>
    ''' Every odd value except DATE_OF_DAY adds the day's date to the name taken from a field.
    ''' DATE_OF_DAY uses the date alone.
    ''' </summary>
    Private Enum FILE_MODE
        GENERIC = 0
        DATE_OF_DAY = 1
        SERVER = 2
        SERVER_DATE = 3
        DEVICE = 4
        DEVICE_DATE = 5
        COD1 = 6
        COD1_DATE = 7
        COD2 = 8
        COD2_DATE = 9
        COD3 = 10
        COD3_DATE = 11
        COD4 = 12
        COD4_DATE = 13
        COD5 = 14
        COD5_DATE = 15
        COD6 = 16
        COD6_DATE = 17
        COD7 = 18
        COD7_DATE = 19
        COD8 = 20
        COD8_DATE = 21
        PROGRESSIVE = 22
        PROGRESSIVE_DATE = 23
    End Enum

End Module
