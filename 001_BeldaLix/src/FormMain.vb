Public Class FormMain

    Public Sub New()

        InitializeComponent()
        ' Only the designer's columns: the Snapshot and Managed columns of the table stay out.
        Me.DgvTransactions.AutoGenerateColumns = False
        ' Newest first, whichever query filled the list (FillAllRecords reads by ascending ID).
        Me.TransactionsBindingSource.Sort = "ID DESC"

    End Sub

    Private Sub FormMain_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        My.GlobalSettings.Load()
        My.Languages.DebugTranslate(Me)

        ' The window opens as it was left: size first, then the state.
        Me.Size = My.Settings.WindowSize
        If My.Settings.WindowState <> FormWindowState.Minimized Then
            Me.WindowState = My.Settings.WindowState
        End If

        Me.BtnCamera.Visible = My.Settings.EnableSnapshots
        Me.SetApplicationColor(My.Settings.ClearStyle)
        Me.LoadTransactions()
    End Sub

    Private Sub FormMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' SaveMySettingsOnExit is False, so the window's state and size are saved here. The size
        ' is the normal one, not that of the maximized window.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.WindowSize = Me.Size
        ElseIf Me.RestoreBounds.Size <> Size.Empty Then
            My.Settings.WindowSize = Me.RestoreBounds.Size
        End If
        If Me.WindowState <> FormWindowState.Minimized Then
            My.Settings.WindowState = Me.WindowState
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Reloads the list through the query that My.Settings.IndexMaxRecords picks (the index of
    ''' FormDBSettings' CmbMaxRecords: 1000, 10000, 100000, 1000000, all), then shows the columns
    ''' that the settings ask for.
    ''' </summary>
    Public Sub LoadTransactions()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case My.Settings.IndexMaxRecords
                Case 0
                    Me.TransactionsTableAdapter.FillTop1000(Me.DataSetMain.Transactions)
                Case 1
                    Me.TransactionsTableAdapter.FillTop10000(Me.DataSetMain.Transactions)
                Case 2
                    Me.TransactionsTableAdapter.FillTop100000(Me.DataSetMain.Transactions)
                Case 3
                    Me.TransactionsTableAdapter.FillTop1000000(Me.DataSetMain.Transactions)
                Case Else
                    Me.TransactionsTableAdapter.FillAllRecords(Me.DataSetMain.Transactions)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
        Me.ShowColumns()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Visible columns from the ShowColumn* settings; headers translated, codes by their alias.
    ''' </summary>
    Private Sub ShowColumns()
        ColID.Visible = My.Settings.ShowColumnID
        ColDateTime.Visible = My.Settings.ShowColumnDateTime
        ColNet.Visible = My.Settings.ShowColumnNet
        ColTare.Visible = My.Settings.ShowColumnTare
        ColGross.Visible = My.Settings.ShowColumnGross
        ColCode_1.Visible = My.Settings.ShowColumnCode_1
        ColCode_2.Visible = My.Settings.ShowColumnCode_2
        ColCode_3.Visible = My.Settings.ShowColumnCode_3
        ColCode_4.Visible = My.Settings.ShowColumnCode_4
        ColCode_5.Visible = My.Settings.ShowColumnCode_5
        ColCode_6.Visible = My.Settings.ShowColumnCode_6
        ColCode_7.Visible = My.Settings.ShowColumnCode_7
        ColCode_8.Visible = My.Settings.ShowColumnCode_8
        ColProgressive.Visible = My.Settings.ShowColumnProgressive
        ColPlatform.Visible = My.Settings.ShowColumnPlatform
        ColPieces.Visible = My.Settings.ShowColumnPieces
        ColPmu.Visible = My.Settings.ShowColumnPmu
        ColWidth.Visible = My.Settings.ShowColumnWidth
        ColLength.Visible = My.Settings.ShowColumnLength
        ColHeight.Visible = My.Settings.ShowColumnHeight
        ColVolume.Visible = My.Settings.ShowColumnVolume
        ColDevice.Visible = My.Settings.ShowColumnDevice
        ColWorkstation.Visible = My.Settings.ShowColumnWorkstation
        ' Fill widths follow a layout; Mono's grid makes none when only a column's visibility changes.
        DgvTransactions.PerformLayout()

        ColDateTime.HeaderText = tr("Data/Ora")
        ColNet.HeaderText = tr("Peso Netto")
        ColTare.HeaderText = tr("Tara")
        ColGross.HeaderText = tr("Peso Lordo")
        ColCode_1.HeaderText = My.GlobalSettings.AliasCode_1
        ColCode_2.HeaderText = My.GlobalSettings.AliasCode_2
        ColCode_3.HeaderText = My.GlobalSettings.AliasCode_3
        ColCode_4.HeaderText = My.GlobalSettings.AliasCode_4
        ColCode_5.HeaderText = My.GlobalSettings.AliasCode_5
        ColCode_6.HeaderText = My.GlobalSettings.AliasCode_6
        ColCode_7.HeaderText = My.GlobalSettings.AliasCode_7
        ColCode_8.HeaderText = My.GlobalSettings.AliasCode_8
        ColProgressive.HeaderText = tr("Progressivo")
        ColPlatform.HeaderText = tr("N° Bilancia")
        ColPieces.HeaderText = tr("N° Pezzi")
        ColPmu.HeaderText = tr("P.M.U.")
        ColWidth.HeaderText = tr("Larghezza")
        ColLength.HeaderText = tr("Lunghezza")
        ColHeight.HeaderText = tr("Altezza")
        ColVolume.HeaderText = tr("Volume")
        ColDevice.HeaderText = tr("Dispositivo")
        ColWorkstation.HeaderText = tr("Server")
    End Sub

    ''' <summary>
    ''' The columns that FormSettings' ChbShowColumn* boxes and the ShowColumn* settings share.
    ''' </summary>
    Private Shared ReadOnly SettingsColumns() As String = {"DateTime", "Net", "Tare", "Gross", "Code_1", "Code_2", "Code_3", "Code_4",
        "Code_5", "Code_6", "Code_7", "Code_8", "Progressive", "Platform", "Pieces", "Pmu", "Width", "Length", "Height", "Volume",
        "Device", "Workstation"}

    Private Sub BtnAdd_Click(sender As Object, e As System.EventArgs) Handles BtnAdd.Click
        Dim data As New DataSetMain.TransactionsDataTable()
        Dim row As DataSetMain.TransactionsRow = data.NewTransactionsRow()
        row.DateTime = Now
        If Me.EditTransaction(row, CType(sender, Control), tr("Nuova pesata")) Then
            data.AddTransactionsRow(row)
            Me.SaveTransaction(data, row)
        End If
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As System.EventArgs) Handles BtnEdit.Click
        If Me.TransactionsBindingSource.Current Is Nothing Then Exit Sub
        ' The list's queries leave Snapshot out while the UPDATE writes it: the whole row is read
        ' again, snapshot included, so that an edit keeps it.
        Dim data As New DataSetMain.TransactionsDataTable()
        Me.TransactionsTableAdapter.FillSnapshot(data, CType(Me.TransactionsBindingSource.Current, DataRowView)("ID"))
        If data.Count = 1 AndAlso Me.EditTransaction(data(0), CType(sender, Control), tr("Modifica pesata")) Then
            Me.SaveTransaction(data, data(0))
        End If
    End Sub

    ''' <summary>
    ''' FormTransaction with the row's values; on OK they are written back into the row. The
    ''' weight is the gross one when the list shows the gross weight and not the net one.
    ''' </summary>
    Private Function EditTransaction(row As DataSetMain.TransactionsRow, button As Control, title As String) As Boolean
        Dim gross As Boolean = My.Settings.ShowColumnGross AndAlso Not My.Settings.ShowColumnNet
        Dim frm As New FormTransaction()
        frm.Text = title
        frm.TransactionDateTime = row.DateTime
        frm.LblWeight.Text = If(gross, tr("Lordo (kg):"), tr("Netto (kg):"))
        frm.LblDescrCode_1.Text = My.GlobalSettings.AliasCode_1 & ":"
        frm.LblDescrCode_2.Text = My.GlobalSettings.AliasCode_2 & ":"
        Dim list As New DataSetMain.TransactionsDataTable()
        Me.TransactionsTableAdapter.FillDevices(list)
        For Each item As DataSetMain.TransactionsRow In list
            If Not item.IsDeviceNull Then frm.CmbDevice.Items.Add(item.Device)
        Next
        Me.TransactionsTableAdapter.FillWorkstations(list)
        For Each item As DataSetMain.TransactionsRow In list
            If Not item.IsWorkstationNull Then frm.CmbWorkstation.Items.Add(item.Workstation)
        Next
        frm.CmbDevice.Text = row("Device").ToString()
        frm.CmbWorkstation.Text = row("Workstation").ToString()
        frm.TxbCode_1.Text = row("Code_1").ToString()
        frm.TxbCode_2.Text = row("Code_2").ToString()
        SetNumber(frm.NumProgressive, row("Progressive"))
        SetNumber(frm.NumWeight, row(If(gross, "Gross", "Net")))
        SetNumber(frm.NumTare, row("Tare"))
        SetNumber(frm.NumPieces, row("Pieces"))
        SetNumber(frm.NumLength, row("Length"))
        SetNumber(frm.NumWidth, row("Width"))
        SetNumber(frm.NumHeight, row("Height"))
        ' The form glides in from the button and, on OK, out towards the list.
        frm.Location = button.PointToScreen(Point.Empty)
        frm.ClosePosition = Me.DgvTransactions.PointToScreen(Point.Empty)
        If frm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then frm.Dispose() : Return False

        row.DateTime = frm.TransactionDateTime
        row.Progressive = frm.NumProgressive.Value
        row.Tare = frm.NumTare.Value
        If gross Then
            row.Gross = frm.NumWeight.Value
            row.Net = frm.NumWeight.Value - frm.NumTare.Value
        Else
            row.Net = frm.NumWeight.Value
            row.Gross = frm.NumWeight.Value + frm.NumTare.Value
        End If
        row.Code_1 = frm.TxbCode_1.Text
        row.Code_2 = frm.TxbCode_2.Text
        row.Device = frm.CmbDevice.Text
        row.Workstation = frm.CmbWorkstation.Text
        row("Pieces") = GetNumber(frm.NumPieces, row("Pieces"))
        row("Length") = GetNumber(frm.NumLength, row("Length"))
        row("Width") = GetNumber(frm.NumWidth, row("Width"))
        row("Height") = GetNumber(frm.NumHeight, row("Height"))
        frm.Dispose()
        Return True
    End Function

    Private Shared Sub SetNumber(box As NumericUpDown, value As Object)
        If Not IsDBNull(value) Then box.Value = CDec(value)
        box.Tag = box.Value
    End Sub

    ''' <summary>
    ''' The box's value for the field, or the field's empty value (DBNull) as long as the box shows
    ''' what it opened with.
    ''' </summary>
    Private Shared Function GetNumber(box As NumericUpDown, value As Object) As Object
        Return If(IsDBNull(value) AndAlso box.Value = CDec(box.Tag), value, box.Value)
    End Function

    ''' <summary>
    ''' Inserts or updates the row through TransactionsTableAdapter, reloads the list and selects it.
    ''' </summary>
    Private Sub SaveTransaction(data As DataSetMain.TransactionsDataTable, row As DataSetMain.TransactionsRow)
        Try
            Me.TransactionsTableAdapter.Update(data)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
        Me.LoadTransactions()
        Me.TransactionsBindingSource.Position = Me.TransactionsBindingSource.Find("ID", row.ID)
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As System.EventArgs) Handles BtnDelete.Click
        If Me.TransactionsBindingSource.Current Is Nothing Then Exit Sub
        If MsgBox(tr("Eliminare la pesata selezionata?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim position As Integer = Me.TransactionsBindingSource.Position
        Try
            Me.TransactionsTableAdapter.Delete(CType(Me.TransactionsBindingSource.Current, DataRowView)("ID"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
        Me.LoadTransactions()
        Me.TransactionsBindingSource.Position = position
    End Sub

    Private Sub BtnFirst_Click(sender As Object, e As System.EventArgs) Handles BtnFirst.Click
        Me.TransactionsBindingSource.MoveFirst()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As System.EventArgs) Handles BtnBack.Click
        Me.TransactionsBindingSource.MovePrevious()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As System.EventArgs) Handles BtnNext.Click
        Me.TransactionsBindingSource.MoveNext()
    End Sub

    Private Sub BtnLast_Click(sender As Object, e As System.EventArgs) Handles BtnLast.Click
        Me.TransactionsBindingSource.MoveLast()
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As System.EventArgs) Handles BtnRefresh.Click
        Me.LoadTransactions()
    End Sub

    ''' <summary>
    ''' FormSettings with the current values; on OK they are saved (My.Settings, GlobalSettings)
    ''' and applied. Its database settings are saved as soon as they are confirmed: a new shared
    ''' database (SaveAndRestartIsRequired) connects the list anew, new max records reload it.
    ''' </summary>
    Private Sub BtnSettings_Click(sender As Object, e As System.EventArgs) Handles BtnSettings.Click
        Dim frm As New FormSettings()
        Dim language As Integer = My.Languages.Current.Id
        For Each lang In My.Languages.List
            frm.CmbLanguage.Items.Add(lang.Name)
        Next
        frm.CmbLanguage.SelectedIndex = language
        For Each printer As String In Printing.PrinterSettings.InstalledPrinters
            frm.CmbPrinter.Items.Add(printer)
        Next
        frm.CmbPrinter.SelectedIndex = frm.CmbPrinter.Items.IndexOf(My.Settings.PrinterReport)
        For i As Integer = 1 To 8
            frm.Controls.Find("TxbAliasCode_" & i, True)(0).Text = CallByName(My.GlobalSettings, "AliasCode_" & i, CallType.Get)
        Next
        For Each column As String In SettingsColumns
            CType(frm.Controls.Find("ChbShowColumn" & column, True)(0), CheckBox).Checked = My.Settings("ShowColumn" & column)
        Next
        frm.ChbClearStyle.Checked = My.Settings.ClearStyle
        frm.ChbSnapshots.Checked = My.Settings.EnableSnapshots

        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If frm.CmbPrinter.SelectedIndex >= 0 Then My.Settings.PrinterReport = frm.CmbPrinter.Text
            For i As Integer = 1 To 8
                CallByName(My.GlobalSettings, "AliasCode_" & i, CallType.Set, frm.Controls.Find("TxbAliasCode_" & i, True)(0).Text)
            Next
            For Each column As String In SettingsColumns
                My.Settings("ShowColumn" & column) = CType(frm.Controls.Find("ChbShowColumn" & column, True)(0), CheckBox).Checked
            Next
            My.Settings.ClearStyle = frm.ChbClearStyle.Checked
            My.Settings.EnableSnapshots = frm.ChbSnapshots.Checked
            My.Settings.Save()
            My.GlobalSettings.Save()
        Else
            ' The form switches the language and the theme while it is open.
            My.Languages.SetCurrent(language)
            Me.SetApplicationColor(My.Settings.ClearStyle)
        End If

        If frm.SaveAndRestartIsRequired Then
            Me.TransactionsTableAdapter.Connection = New SqlClient.SqlConnection(My.Settings.DatabaseConnectionString)
        End If
        Me.BtnCamera.Visible = My.Settings.EnableSnapshots
        Me.LoadTransactions()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' True: the light theme (My.Settings.ClearStyle); False: the dark one.
    ''' </summary>
    Public Sub SetApplicationColor(ByVal clearStyle As Boolean)
        Dim back, fore, grid, header, selection As Color
        If clearStyle Then
            back = Color.WhiteSmoke
            fore = Color.FromArgb(45, 45, 45)
            grid = Color.White
            header = Color.Gainsboro
            selection = Color.LightSteelBlue
        Else
            back = Color.FromArgb(40, 40, 40)
            fore = Color.WhiteSmoke
            grid = Color.FromArgb(45, 45, 45)
            header = Color.FromArgb(64, 64, 64)
            selection = Color.DimGray
        End If

        Me.BackColor = back
        Me.ForeColor = fore
        Me.TlpMain.BackColor = back
        Me.DgvTransactions.BackgroundColor = grid
        Me.DgvTransactions.GridColor = header
        Me.DgvTransactions.DefaultCellStyle.BackColor = grid
        Me.DgvTransactions.DefaultCellStyle.ForeColor = fore
        Me.DgvTransactions.DefaultCellStyle.SelectionBackColor = selection
        Me.DgvTransactions.DefaultCellStyle.SelectionForeColor = fore
        Me.DgvTransactions.ColumnHeadersDefaultCellStyle.BackColor = header
        Me.DgvTransactions.ColumnHeadersDefaultCellStyle.ForeColor = fore

        ' Each toolbar button takes the image of its theme: BtnXxx_Clear or BtnXxx_Dark.
        For Each btn As Button In Me.FlpToolbar.Controls
            btn.Image = CType(My.Resources.ResourceManager.GetObject(btn.Name & If(clearStyle, "_Clear", "_Dark")), Image)
        Next
    End Sub

    ''' <summary>
    ''' The list as ReportManagement prints and exports it: the grid's shown columns and rows (all, or
    ''' the selected ones when more than one is selected), the window's title, totals of the weights.
    ''' </summary>
    Private Function NewReport() As ReportManagement
        Dim report As New ReportManagement()
        report.Title = Me.Text
        report.DataGrid = Me.DgvTransactions
        report.SetColumnsWithTotal({ColNet.Index, ColTare.Index, ColGross.Index})
        Return report
    End Function

    ''' <summary>The print button's choice: print on the report printer, or preview.</summary>
    Friend ReadOnly MnuPrint As New ContextMenuStrip()

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        If MnuPrint.Items.Count = 0 Then
            MnuPrint.Items.Add(tr("Stampa"), Nothing, Sub() Me.NewReport().Print())
            MnuPrint.Items.Add(tr("Anteprima di stampa"), Nothing, Sub() Me.NewReport().Preview())
        End If
        MnuPrint.Show(BtnPrint, 0, BtnPrint.Height)
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Me.NewReport().ExportToFile()
    End Sub

    Private Sub BtnDownload_Click(sender As Object, e As EventArgs) Handles BtnDownload.Click
        ' FormInport reloads the list (FormMain.LoadTransactions) after each import.
        Using inport As New FormInport()
            inport.ShowDialog(Me)
        End Using
    End Sub

    Private Sub BtnCamera_Click(sender As Object, e As EventArgs) Handles BtnCamera.Click
        If Me.TransactionsBindingSource.Current Is Nothing Then Exit Sub
        Dim current As DataRowView = CType(Me.TransactionsBindingSource.Current, DataRowView)
        Dim table As New DataSetMain.TransactionsDataTable()
        Me.TransactionsTableAdapter.FillSnapshot(table, CInt(current.Item("ID")))
        Using screenshots As New FormScreenshots()
            If table.Count > 0 AndAlso Not table(0).IsSnapshotNull Then
                screenshots.Snapshot = Image.FromStream(New IO.MemoryStream(table(0).Snapshot))
            End If
            ' In the order of LblImageTitle: No., date/time, net, tare, code 1, device, server.
            screenshots.LblImageData.Text = String.Join(vbCrLf & vbCrLf, {current.Item("ID").ToString, current.Item("DateTime").ToString,
                String.Format("{0:0.000}", current.Item("Net")), String.Format("{0:0.000}", current.Item("Tare")),
                current.Item("Code_1").ToString, current.Item("Device").ToString, current.Item("Workstation").ToString})
            screenshots.TitleBar.Text = tr("Istantanea")
            screenshots.Location = New Point(Me.Left + (Me.Width - screenshots.Width) \ 2, Me.Top + (Me.Height - screenshots.Height) \ 2)
            screenshots.ShowDialog(Me)
        End Using
    End Sub

End Class
