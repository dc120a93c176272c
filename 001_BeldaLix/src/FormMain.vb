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
