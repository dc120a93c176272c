Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports BeldaLix
Imports BeldaLix.DataSetMainTableAdapters
Imports Xunit

''' <summary>
''' The client's toolbar jobs, each through FormMain's button and the forms it opens (add, edit,
''' delete, move, refresh, settings), against the SQL Server stand-in. Modal dialogs are answered
''' from a timer that runs inside their message loop.
''' </summary>
Public Class BeldaLixJobsTests
    Implements IClassFixture(Of SqlServerStandIn)

    Private ReadOnly db As SqlServerStandIn

    Public Sub New(fixture As SqlServerStandIn)
        db = fixture
        BeldaLix.My.Languages.Initialize()
        BeldaLix.My.GlobalSettings.Reset()
        BeldaLix.My.GlobalSettings.Save()
        BeldaLix.My.MySettings.Default("DatabaseConnectionString") = db.MainConnectionString
    End Sub

    ''' <summary>The main window with every weighing listed and both weights shown (net mode).</summary>
    Private Shared Function ShowMain() As FormMain
        Dim settings = BeldaLix.My.MySettings.Default
        ' These user settings are set before the form is shown. The tests count on the net, gross
        ' and tare columns being shown, Code_3 hidden and snapshots off.
        settings.IndexMaxRecords = 4
        settings.ShowColumnNet = True
        settings.ShowColumnGross = True
        settings.ShowColumnTare = True
        settings.ShowColumnCode_3 = False
        settings.ClearStyle = False
        settings.EnableSnapshots = False
        settings.WindowState = FormWindowState.Normal
        ' My.Forms gives the default instance, and after a previous test closed and disposed it, a
        ' new one.
        Dim main As FormMain = BeldaLix.My.MyProject.Forms.FormMain
        main.Show()
        ' Lets the messages queued by Show run before the test starts clicking.
        Application.DoEvents()
        Return main
    End Function

    Private Function AddWeighing(code As String, snapshot As Byte()) As Integer
        Dim adapter As New TransactionsTableAdapter() With {.Connection = New SqlConnection(db.MainConnectionString)}
        ' Net 20 plus tare 2 gives the gross of 22 that the edit test expects. "Scale 9" and "WS
        ' 9" are what the add test later finds in FormTransaction's device and workstation lists.
        adapter.Insert(New Date(2026, 4, 1, 9, 30, 0), 20, 2, 22, code, "B", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                       7, 1, 3, Nothing, Nothing, Nothing, Nothing, Nothing, "Scale 9", "WS 9", snapshot)
        ' MAX(ID) is the new row's ID only while no other insert comes between, which holds
        ' because tests run one at a time.
        Return CInt(Scalar(db.MainConnectionString, "SELECT MAX(ID) FROM Transactions"))
    End Function

    Private Shared Function CurrentId(main As FormMain) As Integer
        ' Gets the ID of the row the binding source points at, which is the row selected in the
        ' main list.
        Return CInt(CType(main.TransactionsBindingSource.Current, DataRowView)("ID"))
    End Function

    <Fact>
    Public Sub Add_InsertsTheWeighingOfFormTransactionAndTheListSelectsIt()
        AddWeighing("OLD", Nothing)
        BeldaLix.My.GlobalSettings.AliasCode_1 = "Article"
        BeldaLix.My.GlobalSettings.Save()
        Dim main = ShowMain()
        Try
            Dim seen As FormTransaction = Nothing
            ' The answer is registered before the click, because the dialog is modal and
            ' PerformClick returns only after it closes. The condition delays the answer until the
            ' form has fully faded in.
            Answer(Of FormTransaction)(
                Sub(form)
                    seen = form
                    ' A new weighing is dated now, within a minute.
                    Assert.True(Math.Abs((form.TransactionDateTime - Now).TotalMinutes) < 1)
                    Assert.Contains("Scale 9", form.CmbDevice.Items.Cast(Of String))
                    Assert.Contains("WS 9", form.CmbWorkstation.Items.Cast(Of String))
                    Assert.Equal("Article:", form.LblDescrCode_1.Text)
                    ' Italian is the default language, and with the net column shown the weight
                    ' field holds the net weight.
                    Assert.Equal("Netto (kg):", form.LblWeight.Text)
                    form.NumWeight.Value = 12.5D
                    form.NumTare.Value = 2
                    form.TxbCode_1.Text = "NEW"
                    form.CmbDevice.Text = "Scale 9"
                    form.BtnOk.PerformClick()
                End Sub, Function(f) f.Opacity > 0.99)
            main.BtnAdd.PerformClick()
            Assert.NotNull(seen)

            Dim id As Integer = CInt(Scalar(db.MainConnectionString, "SELECT ID FROM Transactions WHERE Code_1 = @p0", "NEW"))
            ' A net of 12.5 plus a tare of 2 gives the stored gross of 14.5.
            Assert.Equal(14.5, CDbl(Scalar(db.MainConnectionString, "SELECT Gross FROM Transactions WHERE ID = @p0", id)))
            Assert.Equal("Scale 9", Scalar(db.MainConnectionString, "SELECT Device FROM Transactions WHERE ID = @p0", id))
            ' After the insert, the list selects the new row.
            Assert.Equal(id, CurrentId(main))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Edit_UpdatesTheSelectedWeighingInGrossModeAndKeepsItsSnapshotAndEmptyFields()
        Dim id As Integer = AddWeighing("EDIT", {1, 2, 3, 4})
        Dim main = ShowMain()
        Try
            ' Hiding the net column after the main form is shown puts FormTransaction in gross
            ' mode, as the label checked below shows.
            BeldaLix.My.MySettings.Default.ShowColumnNet = False
            main.TransactionsBindingSource.Position = main.TransactionsBindingSource.Find("ID", id)
            Answer(Of FormTransaction)(
                Sub(form)
                    Assert.Equal("Lordo (kg):", form.LblWeight.Text)
                    ' In gross mode the field shows the stored gross of 22.
                    Assert.Equal(22D, form.NumWeight.Value)
                    Assert.Equal(New Date(2026, 4, 1, 9, 30, 0), form.TransactionDateTime)
                    ' The tare rule of gross mode: the tare cannot go above the gross weight.
                    form.NumWeight.Value = 30
                    Assert.Equal(30D, form.NumTare.Maximum)
                    form.NumTare.Value = 5
                    form.TxbCode_1.Text = "EDITED"
                    form.BtnOk.PerformClick()
                End Sub, Function(f) f.Opacity > 0.99)
            main.BtnEdit.PerformClick()

            Assert.Equal("EDITED", Scalar(db.MainConnectionString, "SELECT Code_1 FROM Transactions WHERE ID = @p0", id))
            ' A gross of 30 minus a tare of 5 gives the stored net of 25.
            Assert.Equal(25.0, CDbl(Scalar(db.MainConnectionString, "SELECT Net FROM Transactions WHERE ID = @p0", id)))
            Assert.Equal(30.0, CDbl(Scalar(db.MainConnectionString, "SELECT Gross FROM Transactions WHERE ID = @p0", id)))
            ' The snapshot bytes survive the update unchanged.
            Assert.Equal(New Byte() {1, 2, 3, 4}, Scalar(db.MainConnectionString, "SELECT Snapshot FROM Transactions WHERE ID = @p0", id))
            ' Pieces held a value; Width, Length and Height were empty and stay so.
            Assert.Equal(3.0, CDbl(Scalar(db.MainConnectionString, "SELECT Pieces FROM Transactions WHERE ID = @p0", id)))
            Assert.Equal(0L, CLng(Scalar(db.MainConnectionString, "SELECT COUNT(*) FROM Transactions WHERE ID = @p0 AND (Width IS NOT NULL OR Length IS NOT NULL OR Height IS NOT NULL)", id)))
            ' After the update, the selection stays on the edited row.
            Assert.Equal(id, CurrentId(main))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub English_ChosenInTheSettings_TranslatesTheListAndTheFormsAndKeepsTheTareRuleOfGrossMode()
        Dim id As Integer = AddWeighing("EN", Nothing)
        Dim main = ShowMain()
        Try
            BeldaLix.My.MySettings.Default.ShowColumnNet = False
            Dim title As String = Nothing
            Answer(Of FormSettings)(
                Sub(form)
                    ' Index 1 is English, and the title read right after the change shows that the
                    ' form translates itself at once.
                    form.CmbLanguage.SelectedIndex = 1
                    title = form.Text
                    form.BtnOk.PerformClick()
                End Sub)
            main.BtnSettings.PerformClick()
            Assert.Equal("Ixdezo PC Recorder settings", title)
            ' The main list's column headers are translated once the settings close.
            Assert.Equal("Gross Weight", main.ColGross.HeaderText)

            main.TransactionsBindingSource.Position = main.TransactionsBindingSource.Find("ID", id)
            Dim label As String = Nothing, tareMaximum As Decimal
            Answer(Of FormTransaction)(
                Sub(form)
                    label = form.Label6.Text
                    form.NumWeight.Value = 30
                    ' The maximum is read right after the gross is set to 30, then the form is
                    ' cancelled so nothing is saved.
                    tareMaximum = form.NumTare.Maximum
                    form.BtnCancel.PerformClick()
                End Sub, Function(f) f.Opacity > 0.99)
            main.BtnEdit.PerformClick()
            ' The tare rule of gross mode: the tare cannot go above the gross weight.
            Assert.Equal({"Tare (kg):", "30"}, {label, tareMaximum.ToString()})
        Finally
            ' Goes back to the first language, whose Italian texts the other tests assert.
            BeldaLix.My.Languages.SetCurrent(0)
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSelectedWeighingOnlyOnceTheUserConfirms()
        Dim id As Integer = AddWeighing("DELETE", Nothing)
        Dim main = ShowMain()
        Try
            main.TransactionsBindingSource.Position = main.TransactionsBindingSource.Find("ID", id)
            ' The delete confirmation is a message box; answering No must keep the row.
            AnswerMessageBox(DialogResult.No)
            main.BtnDelete.PerformClick()
            Assert.Equal(1, CInt(Scalar(db.MainConnectionString, "SELECT COUNT(*) FROM Transactions WHERE ID = @p0", id)))

            AnswerMessageBox(DialogResult.Yes)
            main.BtnDelete.PerformClick()
            Assert.Equal(0, CInt(Scalar(db.MainConnectionString, "SELECT COUNT(*) FROM Transactions WHERE ID = @p0", id)))
            ' Answering Yes deletes the row and also drops it from the bound list.
            Assert.Equal(-1, main.TransactionsBindingSource.Find("ID", id))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MoveAndRefresh_WalkTheListAndReloadIt()
        AddWeighing("M1", Nothing)
        AddWeighing("M2", Nothing)
        Dim main = ShowMain()
        Try
            Dim source = main.TransactionsBindingSource
            main.BtnLast.PerformClick()
            ' Positions count from 0, so the last row sits at Count - 1.
            Assert.Equal(source.Count - 1, source.Position)
            main.BtnBack.PerformClick()
            Assert.Equal(source.Count - 2, source.Position)
            main.BtnFirst.PerformClick()
            Assert.Equal(0, source.Position)
            main.BtnNext.PerformClick()
            Assert.Equal(1, source.Position)

            Dim id As Integer = AddWeighing("LATER", Nothing)
            ' A row added behind the form's back is not listed until Refresh reloads the list,
            ' which then shows it first.
            Assert.Equal(-1, source.Find("ID", id))
            main.BtnRefresh.PerformClick()
            Assert.Equal(0, source.Find("ID", id))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Settings_AreFilledFromTheCurrentValuesAndOnOkSavedAndAppliedToTheList()
        Dim main = ShowMain()
        Try
            Answer(Of FormSettings)(
                Sub(form)
                    ' The form opens with the values ShowMain set and with the default alias
                    ' "Codice 3".
                    Assert.True(form.ChbShowColumnTare.Checked)
                    Assert.False(form.ChbShowColumnCode_3.Checked)
                    Assert.Equal("Codice 3", form.TxbAliasCode_3.Text)
                    Assert.Equal(BeldaLix.My.Languages.List.Count, form.CmbLanguage.Items.Count)
                    form.ChbShowColumnTare.Checked = False
                    form.ChbShowColumnCode_3.Checked = True
                    form.TxbAliasCode_3.Text = "Colour"
                    form.ChbSnapshots.Checked = True
                    form.BtnOk.PerformClick()
                End Sub)
            main.BtnSettings.PerformClick()

            Assert.False(main.ColTare.Visible)
            Assert.True(main.ColCode_3.Visible)
            Assert.Equal("Colour", main.ColCode_3.HeaderText)
            ' Turning snapshots on makes the camera button visible.
            Assert.True(main.BtnCamera.Visible)
            Assert.False(BeldaLix.My.MySettings.Default.ShowColumnTare)
            ' The alias lives in the global settings, which OK saves to disk, so Load reads it
            ' back from there.
            BeldaLix.My.GlobalSettings.Load()
            Assert.Equal("Colour", BeldaLix.My.GlobalSettings.AliasCode_3)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PageSettings_TheChosenMarginsAreSavedForTheNextStart()
        ' A random margin keeps a value left over from an earlier run from matching by chance.
        Dim left As Integer = New Random().Next(10, 40)
        ' As on a first start: the margins are the defaults of the settings, not yet those of user.config.
        Dim values = BeldaLix.My.MySettings.Default.PropertyValues
        values.Remove("PrinterMargins")
        ' Replacing the loaded value with a fresh SettingsPropertyValue for the property makes the
        ' margins read their default again.
        values.Add(New Configuration.SettingsPropertyValue(BeldaLix.My.MySettings.Default.Properties("PrinterMargins")))
        Dim main = ShowMain()
        Try
            Answer(Of FormSettings)(
                Sub(form)
                    ' The page-settings dialog opens from within the settings dialog, so its
                    ' answer is registered inside the outer one before its button is clicked.
                    Answer(Of FormPageSettings)(
                        Sub(page)
                            page.NumMarginLeft.Value = left
                            page.NumMarginBottom.Value = 12
                            page.BtnOk.PerformClick()
                        End Sub)
                    form.BtnPageSettings.PerformClick()
                    form.BtnOk.PerformClick()
                End Sub)
            main.BtnSettings.PerformClick()
        Finally
            main.Close()
        End Try
        ' The user.config that was written last, as the next start reads it.
        Dim saved As IO.FileInfo = New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)) _
            .GetFiles("user.config", IO.SearchOption.AllDirectories).OrderBy(Function(f) f.LastWriteTime).Last()
        Dim margins = XDocument.Load(saved.FullName).Descendants("setting").Single(Function(e) e.@name = "PrinterMargins").Descendants("string")
        ' The margins are kept in hundredths of an inch, so millimetres are multiplied by 3.937
        ' and rounded. For example, 12 mm gives 47.2, which is stored as 47. Entry 0 is the left
        ' margin and entry 3 the bottom one.
        Assert.Equal({CInt(Math.Round(left * 3.937)).ToString(), "47"}, {margins(0).Value, margins(3).Value})
    End Sub

    <Fact>
    Public Sub DatabaseSettings_ANewSharedDatabaseRaisesTheRestartFlagAndTheListConnectsToIt()
        Using other As New SqlServerStandIn()
            Dim adapter As New TransactionsTableAdapter() With {.Connection = New SqlConnection(other.MainConnectionString)}
            adapter.Insert(Now, 1, 0, 1, "SHARED", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                           1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "Scale", "WS", Nothing)
            AddWeighing("LOCAL", Nothing)
            Dim main = ShowMain()
            Try
                Dim restart As Boolean = False
                Answer(Of FormSettings)(
                    Sub(form)
                        Answer(Of FormDBSettings)(
                            Sub(dbForm)
                                dbForm.ChbRemoteDatabase.Checked = True
                                ' The server is given as address,port, which is how a SQL Server
                                ' connection string names a port.
                                dbForm.CmbServer.Text = "127.0.0.1," & other.Port
                                dbForm.TxbDatabase.Text = "IXDEZO_DB"
                                dbForm.TxbUser.Text = "sa"
                                dbForm.TxbPassword.Text = "Pw-7531"
                                dbForm.BtnOk.PerformClick()
                            End Sub, Function(f) Not f.LblWait.Visible)
                        form.BtnDatabaseSettings.PerformClick()
                        ' The flag is read before Cancel closes the settings form.
                        restart = form.SaveAndRestartIsRequired
                        form.BtnCancel.PerformClick()
                    End Sub)
                main.BtnSettings.PerformClick()

                Assert.True(restart)
                Dim codes = main.DataSetMain.Transactions.Cast(Of DataSetMain.TransactionsRow)().Select(Function(r) r.Code_1).ToList()
                ' Only SHARED is listed, so the main list now reads the other server and not the
                ' fixture's database that holds LOCAL.
                Assert.Equal({"SHARED"}, codes)
                ' The password is not written as it is, and is read back as typed.
                Assert.DoesNotContain("Pw-7531", IO.File.ReadAllText(IO.Path.Combine(BeldaLix.My.MyProject.Application.Info.DirectoryPath, "GlobalSettings.config")))
                BeldaLix.My.GlobalSettings.Load()
                Assert.Equal("Pw-7531", BeldaLix.My.GlobalSettings.RemoteDatabasePassword)
            Finally
                main.Close()
                ' Resets the settings so the tests that follow start with the shared database off
                ' again.
                BeldaLix.My.GlobalSettings.Reset()
                BeldaLix.My.GlobalSettings.Save()
            End Try
        End Using
    End Sub

End Class
