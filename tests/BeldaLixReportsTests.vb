Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BeldaLix
Imports BeldaLix.DataSetMainTableAdapters
Imports Xunit

''' <summary>
''' The client's list jobs from its main window, against the SQL Server stand-in: print (CUPS PDF
''' queue) and preview with totals, export to CSV and TXT (ReportManagement), import of PackageRecord
''' rows (FormInport with FormInportSettings), the selected weighing's snapshot (FormScreenshots).
''' Modal dialogs are answered from timers, as a user would.
''' </summary>
Public Class BeldaLixReportsTests
    Implements IClassFixture(Of SqlServerStandIn)

    ''' <summary>
    ''' The fixture is built once for this class and handed to every test through the constructor,
    ''' so all its tests share the same databases.
    ''' </summary>
    Private ReadOnly db As SqlServerStandIn
    ''' <summary>
    ''' MySettings.Default is one shared object: a value a test changes stays for the next test
    ''' unless the constructor sets it again.
    ''' </summary>
    Private ReadOnly settings As BeldaLix.My.MySettings = BeldaLix.My.MySettings.Default

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this runs before every test: it points both
    ''' connection strings at the fixture, resets the settings the assertions depend on, and empties
    ''' Transactions.
    ''' </summary>
    Public Sub New(fixture As SqlServerStandIn)
        db = fixture
        BeldaLix.My.Languages.Initialize()
        ' Set through the indexer, as BeldaLixTests does, so that the client's adapters open the
        ' fixture's databases.
        settings("DatabaseConnectionString") = db.MainConnectionString
        settings("InportConnectionString") = db.InportConnectionString
        ' User settings persist in user.config between runs: set every value the tests rely on.
        settings.IndexMaxRecords = 4
        settings.ShowColumnID = False
        settings.ShowColumnNet = True
        settings.ShowColumnTare = True
        settings.ShowColumnGross = True
        settings.ShowColumnCode_1 = True
        settings.WindowState = FormWindowState.Normal
        ' Resetting and then saving starts each test from default global settings, including after
        ' the import test has run its settings dialog.
        BeldaLix.My.GlobalSettings.Reset()
        BeldaLix.My.GlobalSettings.Save()
        Using connection As New SqlConnection(db.MainConnectionString)
            connection.Open()
            ' With the table emptied, the totals, row counts and grid sizes checked later come
            ' only from the rows the test adds.
            Call New SqlCommand("DELETE FROM Transactions", connection).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Inserts one weighing with a fixed date, device "Scale" and workstation "WS" through the
    ''' client's adapter, then returns its ID.
    ''' </summary>
    Private Function AddWeighing(net As Single, tare As Single, gross As Single, code As String, Optional snapshot As Byte() = Nothing) As Integer
        Dim adapter As New TransactionsTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        adapter.Insert(New Date(2026, 4, 1, 9, 30, 0), net, tare, gross, code, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                       7, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "Scale", "WS", snapshot)
        Using connection As New SqlConnection(db.MainConnectionString)
            connection.Open()
            ' Insert does not return the new identity, so it is read back as MAX(ID). This is the
            ' new row only while nothing else inserts in between, which holds because xUnit runs
            ' the tests of one class one at a time.
            Return CInt(New SqlCommand("SELECT MAX(ID) FROM Transactions", connection).ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Uses the My.Forms default instance, which is created again after an earlier test closed it.
    ''' DoEvents lets Load and the first list fill finish before the test clicks anything.
    ''' </summary>
    Private Shared Function ShowMain() As FormMain
        Dim main As FormMain = BeldaLix.My.MyProject.Forms.FormMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Labels have no PerformClick, so the protected Control.OnClick is called through reflection
    ''' to raise Click as a mouse click would.
    ''' </summary>
    Private Shared Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Print_SendsTheListWithItsTotalsToTheReportPrinter_APdfOfTheCupsQueue()
        ' A net total of this run only, to know its PDF among those of the queue.
        Dim net As Integer = New Random().Next(100, 10000)
        ' Totals: net 10.5 plus (net + 0.25) gives net + 10.75, tare 1.25 + 1.6 = 2.85, gross
        ' 11.75 + 21.9 = 33.65. The 60 zero rows change none of these sums.
        AddWeighing(10.5F, 1.25F, 11.75F, "A")
        AddWeighing(net + 0.25F, 1.6F, 21.9F, "B")
        ' More rows than an A4 page holds.
        For i As Integer = 1 To 60
            ' Codes R01 to R60 are zero-padded, so the regex below finds each of them and their
            ' sorted order matches Enumerable.Range.
            AddWeighing(0, 0, 0, "R" & i.ToString("00"))
        Next
        ' With net = 500, for example, this is 510.75 in the current culture's format, the same
        ' way the totals line is expected to show it.
        Dim netTotal As String = (net + 10.75D).ToString()
        settings.ShowColumnWorkstation = True
        settings.PrinterReport = "PDF"
        settings.PrinterSizeIndex = 2 ' A4
        settings.PrinterLandscape = False
        settings.PrinterZoom = 1
        ' The two-second margin keeps a PDF written just as the test starts, while PDFs from
        ' earlier runs stay out of the search.
        Dim started As Date = Now.AddSeconds(-2)
        Dim main As FormMain = ShowMain()
        ' The title is read before the window closes, so the PDF's header can be checked against
        ' it.
        Dim title As String = main.Text
        Try
            ' The print button only opens the MnuPrint menu. Item 0 prints directly, and item 1 is
            ' the preview used by the next test.
            main.BtnPrint.PerformClick()
            Assert.True(main.MnuPrint.Visible)
            main.MnuPrint.Items(0).PerformClick() ' Stampa
            main.MnuPrint.Close()
        Finally
            main.Close()
        End Try

        ' cups-pdf writes the PDF into the Out folder of cups-pdf.conf (${HOME}/PDF by default).
        Dim out As String = File.ReadAllLines("/etc/cups/cups-pdf.conf").Select(Function(l) l.Trim()).Last(Function(l) l.StartsWith("Out ")).Substring(4).Trim()
        ' Expands ${HOME} to the user profile folder, which is the default value the comment above
        ' gives.
        out = out.Replace("${HOME}", Environment.GetFolderPath(Environment.SpecialFolder.UserProfile))
        Dim text As String = Nothing
        ' Polls for a PDF written since the start whose TOTALE line holds this run's random net
        ' total. PDFs from other runs in the same queue folder have different totals and are
        ' skipped.
        WaitUntil(Function()
                      If Not Directory.Exists(out) Then Return False
                      For Each pdf In New DirectoryInfo(out).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= started)
                          Dim s As String = PdfText(pdf.FullName)
                          ' The check is made line by line because pdftotext -layout keeps each
                          ' printed row on one line, so "TOTALE" and the number must share a row.
                          If s.Split({vbLf}, StringSplitOptions.None).Any(Function(l) l.Contains("TOTALE") AndAlso l.Contains(netTotal)) Then text = s : Return True
                      Next
                      Return False
                  End Function, 60)
        Assert.NotNull(text)
        Assert.Contains(title, text)
        ' Single fails if TOTALE appears on more than one line, so the totals are printed once for
        ' the whole report and not once per page.
        Dim totals As String = text.Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.Contains("TOTALE"))
        Assert.Contains(2.85D.ToString(), totals)
        Assert.Contains(33.65D.ToString(), totals)
        ' Every row once, over two pages, with the last visible column (Server) and the page numbers.
        Assert.Equal(Enumerable.Range(1, 60).Select(Function(i) "R" & i.ToString("00")),
                     System.Text.RegularExpressions.Regex.Matches(text, "\bR\d\d\b").Cast(Of System.Text.RegularExpressions.Match)().Select(Function(m) m.Value).OrderBy(Function(v) v))
        ' 62 rows (A, B and the 60 fillers) each print the workstation "WS" once. A row repeated
        ' at the page break would make 63.
        Assert.Equal(62, System.Text.RegularExpressions.Regex.Matches(text, " WS\b").Count)
        ' "Pagina 2" shows that the 62 rows did not fit on one A4 page.
        Assert.Contains("Pagina 2", text)
    End Sub

    <Fact>
    Public Sub Print_ARowTallerThanAnEmptyPage_IsPrintedThereAndTheReportEnds()
        ' Twenty-five lines joined by LF make the code cell taller than the 400-pixel margin area
        ' of the pages drawn below.
        AddWeighing(10.5F, 1.25F, 11.75F, String.Join(vbLf, Enumerable.Repeat("X", 25)))
        AddWeighing(20.25F, 1.5F, 21.75F, "B")
        Dim main As FormMain = ShowMain()
        Try
            ' The report of the print button, its pages drawn one by one as PrintDocument.Print does.
            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            ' The report is the one the print button uses, obtained through reflection so that its
            ' pages can be drawn without a printer.
            Dim report As ReportManagement = CType(GetType(FormMain).GetMethod("NewReport", flags).Invoke(main, Nothing), ReportManagement)
            ' A fixed zoom of 1 keeps row heights from depending on the PrinterZoom value left in
            ' user settings.
            GetType(ReportManagement).GetField("fontZoom", flags).SetValue(report, 1.0F)
            ' The counters are reset before the first page, so the page loop starts at the first
            ' row.
            GetType(ReportManagement).GetMethod("ResetCounters", flags).Invoke(report, Nothing)
            Dim pages As Integer = 0
            Dim more As Boolean = True
            ' The cap of 10 stops a report that keeps asking for more pages. The assertion then
            ' fails instead of the test hanging.
            While more AndAlso pages < 10
                Using page As New Bitmap(827, 500), g As Graphics = Graphics.FromImage(page)
                    ' The margin bounds are 727 × 400 inside an 827 × 500 page. These are the only
                    ' bounds the report gets, as when PrintDocument raises PrintPage.
                    Dim e As New PrintPageEventArgs(g, New Rectangle(50, 50, 727, 400), New Rectangle(0, 0, 827, 500), New PageSettings())
                    GetType(ReportManagement).GetMethod("Report_PrintPage", flags).Invoke(report, {New PrintDocument(), e})
                    more = e.HasMorePages
                End Using
                pages += 1
            End While
            ' Two pages means HasMorePages became false after the second. A report that kept
            ' pushing the oversized row to a new page would run into the cap.
            Assert.Equal(2, pages)
        Finally
            main.Close()
        End Try
    End Sub

    Private Shared Function PdfText(path As String) As String
        ' "-" sends the text to standard output. The path is quoted so that folders with spaces
        ' still work.
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & path & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Reading to the end before WaitForExit keeps pdftotext from blocking on a full output
            ' pipe.
            Dim s As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    <Fact>
    Public Sub Preview_ShowsTheReportOfTheListOnThePageOfThePageSettings()
        AddWeighing(10.5F, 1.25F, 11.75F, "A")
        settings.PrinterSizeIndex = 2 ' A4
        settings.PrinterLandscape = False
        Dim main As FormMain = ShowMain()
        Dim title As String = main.Text
        Dim document As PrintDocument = Nothing
        Dim pages As Integer = 0
        ' Registered before the click because the preview dialog is modal: PerformClick returns
        ' only after the handler has closed it.
        Answer(Of PrintPreviewDialog)(
            Sub(d)
                document = d.PrintPreviewControl.Document
                ' The same document drawn again, as the preview draws it.
                Dim controller As New PreviewPrintController()
                document.PrintController = controller
                document.Print()
                pages = controller.GetPreviewPageInfo().Length
                d.Close()
            End Sub)
        Try
            main.BtnPrint.PerformClick()
            main.MnuPrint.Items(1).PerformClick() ' Anteprima di stampa
        Finally
            ' The menu is closed here as well, because it may still be open if the click threw.
            main.MnuPrint.Close()
            main.Close()
        End Try
        Assert.NotNull(document)
        Assert.Equal(title, document.DocumentName)
        Assert.Equal("A4", document.DefaultPageSettings.PaperSize.PaperName)
        Assert.Equal(1, pages)
        ' No message box is left open, so the preview raised no error dialog.
        Assert.False(Application.OpenForms.Cast(Of Form)().Any(AddressOf IsMessageBox))
    End Sub

    <Fact>
    Public Sub Export_WritesTheListToCsvWithTheChosenSeparatorAndToTxt()
        ' The embedded double quote checks CSV escaping further down.
        AddWeighing(10.5F, 1.25F, 11.75F, "A""1")
        AddWeighing(20.25F, 1.5F, 21.75F, "B22")
        ' Separator index 0 at the start. The dialog below switches it to 1, and the assertion
        ' after the loop shows that the choice was saved.
        settings.CSVFieldSeparator = 0
        ' A unique folder keeps runs from finding each other's files or overwrite prompts.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "export-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' An older list.txt, replaced after Yes to the overwrite question.
        File.WriteAllLines(Path.Combine(folder, "list.txt"), {"old", "old", "old"})
        Dim main As FormMain = ShowMain()
        Try
            ' Each pass registers the answers to the dialogs that BtnSave will open, then clicks
            ' it and waits until the last prompt has been answered.
            For Each name As String In {"list.csv", "list.txt"}
                Dim answered As Boolean = False
                ' The save dialog: file type and name, then Save.
                Answer(Of Form)(
                    Sub(f)
                        Dim combos = f.Controls.OfType(Of ComboBox)().ToList()
                        ' The file-type combo is the one with four items whose third mentions csv.
                        ' Index 2 chooses CSV and index 3 TXT.
                        combos.First(Function(c) c.Items.Count = 4 AndAlso c.Items(2).ToString().Contains("csv")).SelectedIndex = If(name.EndsWith(".csv"), 2, 3)
                        combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path.Combine(folder, name)
                        ' Registered before Accept because the overwrite question is modal and
                        ' appears only for list.txt.
                        If name.EndsWith(".txt") Then AnswerMessageBox(DialogResult.Yes)
                        f.AcceptButton.PerformClick()
                        ' Then "Open the file?" No.
                        Answer(Of Form)(
                            Sub(box)
                                ' Setting DialogResult on a modal form closes it with that result.
                                box.DialogResult = DialogResult.No
                                answered = True
                            End Sub, AddressOf IsMessageBox)
                    End Sub, Function(f) f.Text = "Esportazione Dati")
                ' CSV only: the separator, changed to tab.
                If name.EndsWith(".csv") Then
                    ' Only CSV export asks for the separator, so this answer is registered only in
                    ' the CSV pass.
                    Answer(Of FormFieldSeparator)(
                        Sub(f)
                            f.BtnChange.PerformClick()
                            ' Index 1 is tab, as the ChrW(9) splits below show.
                            f.CmbSeparator.SelectedIndex = 1
                            f.BtnOk.PerformClick()
                        End Sub)
                End If
                main.BtnSave.PerformClick()
                WaitUntil(Function() answered)
                Assert.True(answered)
            Next
        Finally
            main.Close()
        End Try

        Dim csv As String() = File.ReadAllLines(Path.Combine(folder, "list.csv"))
        ' Two lines for two weighings, so no header line is written.
        Assert.Equal(2, csv.Length)
        Assert.Equal(1, settings.CSVFieldSeparator)
        ' The first line is B22, the newer weighing, because the export follows the list's
        ' newest-first order.
        Dim first As String() = csv(0).Split(ChrW(9))
        Assert.Equal("""" & 20.25F.ToString() & """", first(1))
        Assert.Equal("""B22""", first(4))
        ' A quote inside a field is doubled.
        Assert.Equal("""A""""1""", csv(1).Split(ChrW(9))(4))
        ' TXT: each field padded to its column's longest value and ended with ";".
        Dim txt As String() = File.ReadAllLines(Path.Combine(folder, "list.txt"))
        Assert.Equal(2, txt.Length)
        Assert.Contains("B22;", txt(0))
        Assert.Contains("A""1;", txt(1))
        ' Equal lengths show that every column is padded to the same width on both rows.
        Assert.Equal(txt(0).Length, txt(1).Length)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Import_OfPackageRecordRowsDoneTwiceAddsThemOnce()
        Using connection As New SqlConnection(db.InportConnectionString)
            connection.Open()
            ' Clearing the table leaves exactly PK1 to PK3 for the import.
            Call New SqlCommand("DELETE FROM PackageRecord", connection).ExecuteNonQuery()
            For i As Integer = 1 To 3
                ' Rows have net 250, 500 and 750 G with a 50 G tare, so PK3 should come out as
                ' 0.75 net and 0.8 gross.
                Dim insert As New SqlCommand("INSERT INTO PackageRecord (Id, Timestamp, PrintedNetWeightValue, PrintedNetWeightUnit, BatchNumber, DeviceName, TareValue, TareUnit, ArticleName, CreationDate) " &
                                             "VALUES (@id, @ts, @net, 'G', @batch, 'CWE', 50, 'G', @article, @created)", connection)
                insert.Parameters.AddWithValue("@id", "PK" & i)
                insert.Parameters.AddWithValue("@ts", New Date(2026, 4, 2, 9, i, 0))
                insert.Parameters.AddWithValue("@net", 250 * i)
                insert.Parameters.AddWithValue("@batch", "LOT " & i)
                insert.Parameters.AddWithValue("@article", "ART " & i)
                insert.Parameters.AddWithValue("@created", New Date(2026, 4, 2, 9, i, 0))
                insert.ExecuteNonQuery()
            Next
        End Using
        Dim main As FormMain = ShowMain()
        ' Translated through tr so that the comparison still holds in whatever language
        ' Languages.Initialize selected.
        Dim done As String = BeldaLix.MyTranslationManager.tr("Operazione terminata con successo...")
        Dim runs As Integer = 0
        Dim keptOpen As Boolean = False
        ' Each run: settings (source database, start index 0), then the import, to its end.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim inport = Application.OpenForms.OfType(Of FormInport)().FirstOrDefault(Function(f) f.Visible AndAlso f.BtnInport.Enabled)
                If inport Is Nothing Then Return
                ' Stopped at once, so both runs happen within this single tick.
                timer.Stop()
                For run As Integer = 1 To 2
                    Answer(Of FormInportSettings)(
                        Sub(s)
                            ' Start index 0 on both runs makes the second run read the same three
                            ' rows again. The assertions check that they are not added twice.
                            s.NumLastIndex.Value = 0
                            ' "host,port" is SQL Server's syntax for a TCP port.
                            s.CmbServer.Text = "127.0.0.1," & db.Port
                            s.TxbDatabase.Text = "INPORT_DB"
                            s.TxbUser.Text = "sa"
                            s.TxbPassword.Text = "sa"
                            s.CmbMaxRecords.SelectedIndex = 0
                            s.BtnOk.PerformClick()
                        End Sub, Function(s) s.PnlRemoteDatabase.Visible)
                    Click(inport.LblSettings)
                    inport.BtnInport.PerformClick()
                    ' Closed with the title-bar button while it imports, it stays open.
                    If run = 1 Then inport.Close() : keptOpen = Not inport.IsDisposed AndAlso inport.Visible
                    ' Only a run that reaches the translated "done" status is counted.
                    WaitUntil(Function() inport.LblStatus.Text = done, 60)
                    If inport.LblStatus.Text = done Then runs += 1
                Next
                ' Leaving FormInport ends its modal loop, so BtnDownload.PerformClick returns.
                inport.BtnExit.PerformClick()
            End Sub
        timer.Start()
        Try
            main.BtnDownload.PerformClick()
            Assert.True(keptOpen)
            Assert.Equal(2, runs)
            ' Only device "CWE" rows came from the import. Sorted by Progressive, they must be
            ' exactly 1, 2 and 3, with no duplicates from the second run.
            Dim imported = main.DataSetMain.Transactions.Cast(Of DataSetMain.TransactionsRow)().Where(Function(r) r.Device = "CWE").OrderBy(Function(r) r.Progressive).ToList()
            Assert.Equal({1, 2, 3}, imported.Select(Function(r) r.Progressive))
            Assert.Equal({"ART 1", "ART 2", "ART 3"}, imported.Select(Function(r) r.Code_1))
            ' 750 G is 0.75, and the gross is 750 + 50 G = 0.8, so grams are converted on import.
            Assert.Equal(0.75F, imported(2).Net)
            Assert.Equal(0.8F, imported(2).Gross)
            ' Three grid rows: the constructor emptied Transactions, so only the imported rows
            ' remain.
            Assert.Equal(3, main.DgvTransactions.Rows.Count)
        Finally
            main.Close()
            ' Reset again because the settings dialog may have saved global settings during the
            ' import.
            BeldaLix.My.GlobalSettings.Reset()
            BeldaLix.My.GlobalSettings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub Camera_ShowsTheSelectedWeighingsSnapshotWithItsData()
        Dim snapshot As Byte()
        ' A 64 × 48 solid red PNG makes any pixel checkable after the bytes go through the
        ' database.
        Using picture As New Bitmap(64, 48)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(Color.Red)
            End Using
            Using stream As New MemoryStream()
                picture.Save(stream, Imaging.ImageFormat.Png)
                snapshot = stream.ToArray()
            End Using
        End Using
        Dim id As Integer = AddWeighing(12.5F, 0.5F, 13.0F, "SNAP", snapshot)
        ' A second weighing without a snapshot makes it matter which row is selected.
        AddWeighing(1, 0, 1, "OTHER")
        settings.EnableSnapshots = True
        Dim main As FormMain = ShowMain()
        Dim shownImage As Bitmap = Nothing
        Dim data As String = Nothing
        Answer(Of FormScreenshots)(
            Sub(f)
                shownImage = CType(f.PnlImage.BackgroundImage, Bitmap)
                data = f.LblImageData.Text
                f.BtnClose.PerformClick()
            End Sub)
        Try
            Assert.True(main.BtnCamera.Visible)
            Dim row As DataGridViewRow = main.DgvTransactions.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("ColID").Value) = id)
            ' Setting CurrentCell selects the snapshot row, and the camera button acts on that
            ' row.
            main.DgvTransactions.CurrentCell = row.Cells("ColNet")
            main.BtnCamera.PerformClick()
        Finally
            main.Close()
            settings.EnableSnapshots = False
        End Try
        Assert.NotNull(shownImage)
        Assert.Equal(New Size(64, 48), shownImage.Size)
        ' A red pixel at (30, 20) shows that the stored bytes were decoded into the image.
        Assert.Equal(Color.Red.ToArgb(), shownImage.GetPixel(30, 20).ToArgb())
        ' The label separates its items with blank lines. Element 1 is not compared.
        Dim lines As String() = data.Split({vbCrLf & vbCrLf}, StringSplitOptions.None)
        ' Net and tare are expected with three decimals in the current culture.
        Assert.Equal({id.ToString(), String.Format("{0:0.000}", 12.5F), String.Format("{0:0.000}", 0.5F), "SNAP", "Scale", "WS"},
                     {lines(0), lines(2), lines(3), lines(4), lines(5), lines(6)})
    End Sub

End Class
