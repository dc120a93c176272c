Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports BeldaLix
Imports BeldaLix.DataSetMainTableAdapters
Imports BeldaLix.DataSetInportTableAdapters
Imports Xunit

''' <summary>
''' The client (BeldaLix): its main window with the weighing list, its themes, FormDate picking the
''' date of FormTransaction, and the import adapters, against the SQL Server stand-in.
''' </summary>
Public Class BeldaLixTests
    Implements IClassFixture(Of SqlServerStandIn)

    Private ReadOnly db As SqlServerStandIn

    ''' <summary>
    ''' xUnit runs this before every test. Only the connection strings are set here, so each test
    ''' sets the user settings it needs.
    ''' </summary>
    Public Sub New(fixture As SqlServerStandIn)
        db = fixture
        BeldaLix.My.Languages.Initialize()
        ' The client's adapters read these settings; the test host has no BeldaLix.exe.config.
        BeldaLix.My.MySettings.Default("DatabaseConnectionString") = db.MainConnectionString
        BeldaLix.My.MySettings.Default("InportConnectionString") = db.InportConnectionString
    End Sub

    <Fact>
    Public Sub ClientStarts_ShowsTheNewestWeighingsWithTheChosenColumnsAndAliases()
        Dim adapter As New TransactionsTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        adapter.Connection.Open()
        ' 1002 rows, two more than the 1000 the list should show, so that the cut is visible.
        For i As Integer = 1 To 1002
            ' Each row is one minute later than the previous one, so a higher ID also means a
            ' later time.
            adapter.Insert(New Date(2026, 1, 1).AddMinutes(i), i, 0, i, "A" & i, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                           i, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "Scale", "WS", Nothing)
        Next
        adapter.Connection.Close()

        ' User settings persist in user.config between runs: set every value the test relies on.
        Dim settings = BeldaLix.My.MySettings.Default
        ' Index 0 limits the list to 1000 rows, as the count assertion below expects.
        settings.IndexMaxRecords = 0
        settings.ShowColumnID = True
        settings.ShowColumnTare = False
        settings.ShowColumnCode_3 = True
        settings.WindowState = FormWindowState.Normal
        settings.WindowSize = New Drawing.Size(900, 600)
        BeldaLix.My.GlobalSettings.Reset()
        ' Only Code_1 gets an alias, so Code_2 keeps its default header "Codice 2".
        BeldaLix.My.GlobalSettings.AliasCode_1 = "Article"
        BeldaLix.My.GlobalSettings.Save()

        Dim main As FormMain = BeldaLix.My.MyProject.Forms.FormMain
        main.Show()
        Application.DoEvents()
        Try
            Dim grid As DataGridView = main.DgvTransactions
            Assert.Equal(1000, grid.Rows.Count)
            Dim ids = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("ColID").Value)).ToList()
            ' Equal to its own descending order: the list is newest first.
            Assert.Equal(ids.OrderByDescending(Function(id) id), ids)
            Using connection As New SqlConnection(db.MainConnectionString)
                connection.Open()
                ' The first row is the newest weighing in the table, not just the newest of those
                ' shown.
                Assert.Equal(CInt(New SqlCommand("SELECT MAX(ID) FROM Transactions", connection).ExecuteScalar()), ids(0))
            End Using
            Assert.True(main.ColID.Visible)
            Assert.False(main.ColTare.Visible)
            Assert.True(main.ColCode_3.Visible)
            Assert.False(main.ColCode_4.Visible)
            Assert.Equal("Article", main.ColCode_1.HeaderText)
            Assert.Equal("Codice 2", main.ColCode_2.HeaderText)

            ' Index 4 is "<all>": every weighing, still newest first.
            settings.IndexMaxRecords = 4
            main.LoadTransactions()
            ' At least 1002, because this class does not empty Transactions and rows from other
            ' tests may remain.
            Assert.True(grid.Rows.Count >= 1002)
            Assert.Equal(ids(0), CInt(grid.Rows(0).Cells("ColID").Value))

            ' Resized before closing so that the saved size differs from the 900 × 600 set above.
            main.Size = New Drawing.Size(1000, 700)
        Finally
            main.Close()
            BeldaLix.My.GlobalSettings.Reset()
            BeldaLix.My.GlobalSettings.Save()
        End Try
        ' Closing saved the size; the next main window opens with it.
        settings.Reload()
        settings("DatabaseConnectionString") = db.MainConnectionString
        Assert.Equal(New Drawing.Size(1000, 700), settings.WindowSize)
        ' The default instance was disposed by Close, so this creates a new window that must open
        ' at the saved size.
        main = BeldaLix.My.MyProject.Forms.FormMain
        main.Show()
        Application.DoEvents()
        Assert.Equal(New Drawing.Size(1000, 700), main.Size)
        main.Close()
    End Sub

    <Fact>
    Public Sub SetApplicationColor_SwitchesBetweenTheLightAndTheDarkTheme()
        Dim main As FormMain = BeldaLix.My.MyProject.Forms.FormMain
        main.SetApplicationColor(True)
        Assert.Equal(Drawing.Color.WhiteSmoke, main.BackColor)
        Assert.Equal(Drawing.Color.White, main.DgvTransactions.DefaultCellStyle.BackColor)
        main.SetApplicationColor(False)
        Assert.Equal(Drawing.Color.FromArgb(40, 40, 40), main.BackColor)
        Assert.Equal(Drawing.Color.FromArgb(45, 45, 45), main.DgvTransactions.DefaultCellStyle.BackColor)
        Assert.Equal(Drawing.Color.WhiteSmoke, main.DgvTransactions.DefaultCellStyle.ForeColor)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub FormDate_GivesThePickedDateToFormTransactionAndKeepsTheTime()
        ' The time 10:20:30 must survive picking a different day.
        Dim transaction As New FormTransaction() With {.TransactionDateTime = New Date(2026, 3, 4, 10, 20, 30)}
        transaction.Show()
        Application.DoEvents()
        Dim picked As Boolean = False
        ' FormDate is modal: pick a day and press OK from the message loop it runs.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dateForm = Application.OpenForms.OfType(Of FormDate)().FirstOrDefault()
                If dateForm Is Nothing OrElse Not dateForm.Visible OrElse picked Then Return
                picked = True
                timer.Stop()
                dateForm.Calendar.SetDate(New Date(2026, 5, 6))
                dateForm.BtnOk.PerformClick()
            End Sub
        timer.Start()
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(transaction.LblDate, {EventArgs.Empty})
        ' True only if the dialog appeared and was answered before OnClick returned.
        Assert.True(picked)
        Assert.Equal(New Date(2026, 5, 6, 10, 20, 30), transaction.TransactionDateTime)
        Assert.Equal(New Date(2026, 5, 6).ToLongDateString(), transaction.LblDate.Text)
        transaction.Dispose()
    End Sub

    <Fact>
    Public Sub InportSettings_RowIsStoredAndReadBackThroughDataSetMain()
        Dim adapter As New InportSettingsTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        Dim data As New DataSetMain()
        adapter.Fill(data.InportSettings)
        ' Adding the row and updating the table inserts it, and the generated ID is written back
        ' into row.ID.
        Dim row = data.InportSettings.AddInportSettingsRow(21486, "someone")
        adapter.Update(data.InportSettings)
        Assert.True(row.ID > 0)
        ' An empty string, not DBNull, is stored and read back below.
        row.CurrentUser = String.Empty
        adapter.Update(data)

        Dim back As New DataSetMain()
        adapter.Fill(back.InportSettings)
        ' A new DataSet filled from the database, so the values come from the table and not from
        ' the cached row.
        Dim stored = back.InportSettings.FindByID(row.ID)
        Assert.Equal(21486, stored.StartIndex)
        Assert.Equal(String.Empty, stored.CurrentUser)
    End Sub

    <Fact>
    Public Sub PackageRecord_PagesByCreationDateFromTheStartRecord()
        Dim adapter As New PackageRecordTableAdapter() With {.Connection = New SqlConnection(db.InportConnectionString)}
        Dim data As New DataSetInport()
        ' Inserted out of order: the pages follow CreationDate, not the insertion order.
        For Each i As Integer In {3, 1, 5, 2, 4}
            data.PackageRecord.AddPackageRecordRow("P" & i, New Date(2026, 2, 1, 8, 0, 0), 10 + i, "KG", "LOT " & i, "CWE", 1, "KG", "ART " & i, New Date(2026, 2, i))
        Next
        adapter.Update(data.PackageRecord)

        Dim page As New DataSetInport()
        ' Arguments 2 and 1 give P2 and P3. The rows follow CreationDate, which matches the digit
        ' in each Id.
        adapter.FillByStartAndMax(page.PackageRecord, 2, 1)
        Assert.Equal({"P2", "P3"}, page.PackageRecord.Cast(Of DataSetInport.PackageRecordRow)().Select(Function(r) r.Id))
        adapter.FillByStartPosition(page.PackageRecord, 3)
        Assert.Equal({"P4", "P5"}, page.PackageRecord.Cast(Of DataSetInport.PackageRecordRow)().Select(Function(r) r.Id))
        ' P5's net is 10 + 5 = 15.
        Assert.Equal(15.0, page.PackageRecord(1).PrintedNetWeightValue)
        Assert.Equal(New Date(2026, 2, 5), page.PackageRecord(1).CreationDate)
    End Sub

End Class
