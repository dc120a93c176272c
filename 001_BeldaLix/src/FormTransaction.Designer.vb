<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTransaction
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTransaction))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlControls = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlLength = New System.Windows.Forms.Panel()
        Me.LblDescrLength = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.NumLength = New System.Windows.Forms.NumericUpDown()
        Me.PnlHeight = New System.Windows.Forms.Panel()
        Me.LblDescrHeight = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.NumHeight = New System.Windows.Forms.NumericUpDown()
        Me.PnlWidth = New System.Windows.Forms.Panel()
        Me.LblDescrWidth = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.NumWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.NumPieces = New System.Windows.Forms.NumericUpDown()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.LblTime = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblDescrCode_2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TxbCode_2 = New System.Windows.Forms.TextBox()
        Me.LblWeight = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.NumWeight = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NumTare = New System.Windows.Forms.NumericUpDown()
        Me.CmbDevice = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SubPnlScaleMinimum1 = New System.Windows.Forms.Panel()
        Me.PnlScaleMinimum1 = New System.Windows.Forms.Panel()
        Me.NumProgressive = New System.Windows.Forms.NumericUpDown()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.LblDescrCode_1 = New System.Windows.Forms.Label()
        Me.PnlName = New System.Windows.Forms.Panel()
        Me.PnlNameBackground = New System.Windows.Forms.Panel()
        Me.TxbCode_1 = New System.Windows.Forms.TextBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.CmbWorkstation = New System.Windows.Forms.ComboBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlMain.SuspendLayout()
        Me.PnlControls.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlLength.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.NumLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlHeight.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.NumHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlWidth.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.NumWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.NumPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.NumWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumTare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SubPnlScaleMinimum1.SuspendLayout()
        Me.PnlScaleMinimum1.SuspendLayout()
        CType(Me.NumProgressive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlName.SuspendLayout()
        Me.PnlNameBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.PnlControls)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(498, 348)
        Me.PnlMain.TabIndex = 0
        '
        'PnlControls
        '
        Me.PnlControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlControls.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlControls.Controls.Add(Me.Label1)
        Me.PnlControls.Controls.Add(Me.Panel7)
        Me.PnlControls.Controls.Add(Me.DateTimePicker1)
        Me.PnlControls.Controls.Add(Me.LblTime)
        Me.PnlControls.Controls.Add(Me.Label9)
        Me.PnlControls.Controls.Add(Me.LblDescrCode_2)
        Me.PnlControls.Controls.Add(Me.Panel5)
        Me.PnlControls.Controls.Add(Me.LblWeight)
        Me.PnlControls.Controls.Add(Me.Panel3)
        Me.PnlControls.Controls.Add(Me.Label6)
        Me.PnlControls.Controls.Add(Me.Panel1)
        Me.PnlControls.Controls.Add(Me.CmbDevice)
        Me.PnlControls.Controls.Add(Me.Label5)
        Me.PnlControls.Controls.Add(Me.Label4)
        Me.PnlControls.Controls.Add(Me.Label3)
        Me.PnlControls.Controls.Add(Me.SubPnlScaleMinimum1)
        Me.PnlControls.Controls.Add(Me.BtnOk)
        Me.PnlControls.Controls.Add(Me.LblDescrCode_1)
        Me.PnlControls.Controls.Add(Me.PnlName)
        Me.PnlControls.Controls.Add(Me.LblTitle)
        Me.PnlControls.Controls.Add(Me.Label2)
        Me.PnlControls.Controls.Add(Me.PnlSeparator)
        Me.PnlControls.Controls.Add(Me.CmbWorkstation)
        Me.PnlControls.Controls.Add(Me.BtnCancel)
        Me.PnlControls.Controls.Add(Me.LblDate)
        Me.PnlControls.Location = New System.Drawing.Point(3, 3)
        Me.PnlControls.Name = "PnlControls"
        Me.PnlControls.Size = New System.Drawing.Size(491, 342)
        Me.PnlControls.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PnlLength, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PnlHeight, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PnlWidth, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 209)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(482, 68)
        Me.TableLayoutPanel1.TabIndex = 9
        Me.TableLayoutPanel1.TabStop = True
        '
        'PnlLength
        '
        Me.PnlLength.Controls.Add(Me.LblDescrLength)
        Me.PnlLength.Controls.Add(Me.Panel9)
        Me.PnlLength.Location = New System.Drawing.Point(3, 3)
        Me.PnlLength.Name = "PnlLength"
        Me.PnlLength.Size = New System.Drawing.Size(191, 60)
        Me.PnlLength.TabIndex = 9
        Me.PnlLength.TabStop = True
        '
        'LblDescrLength
        '
        Me.LblDescrLength.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrLength.AutoSize = True
        Me.LblDescrLength.Location = New System.Drawing.Point(9, 10)
        Me.LblDescrLength.Name = "LblDescrLength"
        Me.LblDescrLength.Size = New System.Drawing.Size(76, 14)
        Me.LblDescrLength.TabIndex = 9
        Me.LblDescrLength.Text = "Lunghezza"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.DimGray
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.ForeColor = System.Drawing.Color.Black
        Me.Panel9.Location = New System.Drawing.Point(10, 28)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel9.Size = New System.Drawing.Size(165, 24)
        Me.Panel9.TabIndex = 9
        Me.Panel9.TabStop = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel10.Controls.Add(Me.NumLength)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel10.Size = New System.Drawing.Size(163, 22)
        Me.Panel10.TabIndex = 9
        Me.Panel10.TabStop = True
        '
        'NumLength
        '
        Me.NumLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumLength.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumLength.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumLength.DecimalPlaces = 4
        Me.NumLength.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumLength.ForeColor = System.Drawing.Color.White
        Me.NumLength.Location = New System.Drawing.Point(3, 2)
        Me.NumLength.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumLength.Name = "NumLength"
        Me.NumLength.Size = New System.Drawing.Size(157, 19)
        Me.NumLength.TabIndex = 9
        Me.NumLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumLength.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PnlHeight
        '
        Me.PnlHeight.Controls.Add(Me.LblDescrHeight)
        Me.PnlHeight.Controls.Add(Me.Panel13)
        Me.PnlHeight.Location = New System.Drawing.Point(359, 3)
        Me.PnlHeight.Name = "PnlHeight"
        Me.PnlHeight.Size = New System.Drawing.Size(115, 60)
        Me.PnlHeight.TabIndex = 11
        Me.PnlHeight.TabStop = True
        '
        'LblDescrHeight
        '
        Me.LblDescrHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrHeight.AutoSize = True
        Me.LblDescrHeight.Location = New System.Drawing.Point(9, 10)
        Me.LblDescrHeight.Name = "LblDescrHeight"
        Me.LblDescrHeight.Size = New System.Drawing.Size(53, 14)
        Me.LblDescrHeight.TabIndex = 11
        Me.LblDescrHeight.Text = "Altezza"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.DimGray
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.ForeColor = System.Drawing.Color.Black
        Me.Panel13.Location = New System.Drawing.Point(10, 28)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel13.Size = New System.Drawing.Size(99, 24)
        Me.Panel13.TabIndex = 11
        Me.Panel13.TabStop = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel14.Controls.Add(Me.NumHeight)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(1, 1)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel14.Size = New System.Drawing.Size(97, 22)
        Me.Panel14.TabIndex = 11
        Me.Panel14.TabStop = True
        '
        'NumHeight
        '
        Me.NumHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumHeight.DecimalPlaces = 4
        Me.NumHeight.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumHeight.ForeColor = System.Drawing.Color.White
        Me.NumHeight.Location = New System.Drawing.Point(3, 2)
        Me.NumHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumHeight.Name = "NumHeight"
        Me.NumHeight.Size = New System.Drawing.Size(91, 19)
        Me.NumHeight.TabIndex = 11
        Me.NumHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PnlWidth
        '
        Me.PnlWidth.Controls.Add(Me.LblDescrWidth)
        Me.PnlWidth.Controls.Add(Me.Panel11)
        Me.PnlWidth.Location = New System.Drawing.Point(200, 3)
        Me.PnlWidth.Name = "PnlWidth"
        Me.PnlWidth.Size = New System.Drawing.Size(153, 60)
        Me.PnlWidth.TabIndex = 10
        Me.PnlWidth.TabStop = True
        '
        'LblDescrWidth
        '
        Me.LblDescrWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrWidth.AutoSize = True
        Me.LblDescrWidth.Location = New System.Drawing.Point(9, 10)
        Me.LblDescrWidth.Name = "LblDescrWidth"
        Me.LblDescrWidth.Size = New System.Drawing.Size(73, 14)
        Me.LblDescrWidth.TabIndex = 10
        Me.LblDescrWidth.Text = "Larghezza"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.DimGray
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.ForeColor = System.Drawing.Color.Black
        Me.Panel11.Location = New System.Drawing.Point(10, 28)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel11.Size = New System.Drawing.Size(130, 24)
        Me.Panel11.TabIndex = 10
        Me.Panel11.TabStop = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel12.Controls.Add(Me.NumWidth)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel12.Size = New System.Drawing.Size(128, 22)
        Me.Panel12.TabIndex = 10
        Me.Panel12.TabStop = True
        '
        'NumWidth
        '
        Me.NumWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumWidth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumWidth.DecimalPlaces = 4
        Me.NumWidth.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumWidth.ForeColor = System.Drawing.Color.White
        Me.NumWidth.Location = New System.Drawing.Point(3, 2)
        Me.NumWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumWidth.Name = "NumWidth"
        Me.NumWidth.Size = New System.Drawing.Size(122, 19)
        Me.NumWidth.TabIndex = 10
        Me.NumWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 282)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Numero pezzi:"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.DimGray
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.ForeColor = System.Drawing.Color.Black
        Me.Panel7.Location = New System.Drawing.Point(18, 299)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel7.Size = New System.Drawing.Size(165, 24)
        Me.Panel7.TabIndex = 12
        Me.Panel7.TabStop = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel8.Controls.Add(Me.NumPieces)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel8.Size = New System.Drawing.Size(163, 22)
        Me.Panel8.TabIndex = 12
        Me.Panel8.TabStop = True
        '
        'NumPieces
        '
        Me.NumPieces.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumPieces.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumPieces.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumPieces.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumPieces.ForeColor = System.Drawing.Color.White
        Me.NumPieces.Location = New System.Drawing.Point(3, 2)
        Me.NumPieces.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.NumPieces.Name = "NumPieces"
        Me.NumPieces.Size = New System.Drawing.Size(157, 19)
        Me.NumPieces.TabIndex = 12
        Me.NumPieces.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumPieces.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(215, 61)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(114, 22)
        Me.DateTimePicker1.TabIndex = 3
        Me.DateTimePicker1.Visible = False
        '
        'LblTime
        '
        Me.LblTime.AutoEllipsis = True
        Me.LblTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblTime.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblTime.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblTime.Location = New System.Drawing.Point(214, 63)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.Size = New System.Drawing.Size(131, 20)
        Me.LblTime.TabIndex = 3
        Me.LblTime.Text = "10:20:32"
        Me.ToolTip1.SetToolTip(Me.LblTime, "Seleziona ora pesata...")
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(214, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 14)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Ora pesata:"
        '
        'LblDescrCode_2
        '
        Me.LblDescrCode_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrCode_2.AutoSize = True
        Me.LblDescrCode_2.Location = New System.Drawing.Point(214, 162)
        Me.LblDescrCode_2.Name = "LblDescrCode_2"
        Me.LblDescrCode_2.Size = New System.Drawing.Size(61, 14)
        Me.LblDescrCode_2.TabIndex = 5
        Me.LblDescrCode_2.Text = "Code_2:"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(215, 180)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel5.Size = New System.Drawing.Size(130, 24)
        Me.Panel5.TabIndex = 5
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel6.Controls.Add(Me.TxbCode_2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(1, 1)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel6.Size = New System.Drawing.Size(128, 22)
        Me.Panel6.TabIndex = 5
        '
        'TxbCode_2
        '
        Me.TxbCode_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbCode_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbCode_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCode_2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbCode_2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbCode_2.ForeColor = System.Drawing.Color.White
        Me.TxbCode_2.Location = New System.Drawing.Point(4, 4)
        Me.TxbCode_2.MaxLength = 50
        Me.TxbCode_2.Name = "TxbCode_2"
        Me.TxbCode_2.Size = New System.Drawing.Size(120, 15)
        Me.TxbCode_2.TabIndex = 5
        Me.TxbCode_2.Text = "123456"
        '
        'LblWeight
        '
        Me.LblWeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWeight.AutoSize = True
        Me.LblWeight.Location = New System.Drawing.Point(373, 102)
        Me.LblWeight.Name = "LblWeight"
        Me.LblWeight.Size = New System.Drawing.Size(76, 14)
        Me.LblWeight.TabIndex = 7
        Me.LblWeight.Text = "Netto (kg):"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(374, 120)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel3.Size = New System.Drawing.Size(99, 24)
        Me.Panel3.TabIndex = 7
        Me.Panel3.TabStop = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel4.Controls.Add(Me.NumWeight)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel4.Size = New System.Drawing.Size(97, 22)
        Me.Panel4.TabIndex = 7
        Me.Panel4.TabStop = True
        '
        'NumWeight
        '
        Me.NumWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumWeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumWeight.DecimalPlaces = 4
        Me.NumWeight.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumWeight.ForeColor = System.Drawing.Color.White
        Me.NumWeight.Location = New System.Drawing.Point(3, 2)
        Me.NumWeight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumWeight.Name = "NumWeight"
        Me.NumWeight.Size = New System.Drawing.Size(91, 19)
        Me.NumWeight.TabIndex = 7
        Me.NumWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumWeight.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(373, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 14)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Tara (kg):"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(374, 180)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(99, 24)
        Me.Panel1.TabIndex = 8
        Me.Panel1.TabStop = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel2.Controls.Add(Me.NumTare)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel2.Size = New System.Drawing.Size(97, 22)
        Me.Panel2.TabIndex = 8
        Me.Panel2.TabStop = True
        '
        'NumTare
        '
        Me.NumTare.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumTare.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumTare.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumTare.DecimalPlaces = 4
        Me.NumTare.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumTare.ForeColor = System.Drawing.Color.White
        Me.NumTare.Location = New System.Drawing.Point(3, 2)
        Me.NumTare.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumTare.Name = "NumTare"
        Me.NumTare.Size = New System.Drawing.Size(91, 19)
        Me.NumTare.TabIndex = 8
        Me.NumTare.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumTare.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CmbDevice
        '
        Me.CmbDevice.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDevice.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDevice.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbDevice.DisplayMember = "1"
        Me.CmbDevice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbDevice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDevice.ForeColor = System.Drawing.Color.White
        Me.CmbDevice.FormattingEnabled = True
        Me.CmbDevice.Location = New System.Drawing.Point(18, 180)
        Me.CmbDevice.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbDevice.MaxDropDownItems = 5
        Me.CmbDevice.Name = "CmbDevice"
        Me.CmbDevice.Size = New System.Drawing.Size(165, 24)
        Me.CmbDevice.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Dispositivo:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Data pesata:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(373, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 14)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "No. Pesata:"
        '
        'SubPnlScaleMinimum1
        '
        Me.SubPnlScaleMinimum1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubPnlScaleMinimum1.BackColor = System.Drawing.Color.DimGray
        Me.SubPnlScaleMinimum1.Controls.Add(Me.PnlScaleMinimum1)
        Me.SubPnlScaleMinimum1.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleMinimum1.Location = New System.Drawing.Point(374, 60)
        Me.SubPnlScaleMinimum1.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.SubPnlScaleMinimum1.Name = "SubPnlScaleMinimum1"
        Me.SubPnlScaleMinimum1.Padding = New System.Windows.Forms.Padding(1)
        Me.SubPnlScaleMinimum1.Size = New System.Drawing.Size(99, 24)
        Me.SubPnlScaleMinimum1.TabIndex = 6
        Me.SubPnlScaleMinimum1.TabStop = True
        '
        'PnlScaleMinimum1
        '
        Me.PnlScaleMinimum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlScaleMinimum1.Controls.Add(Me.NumProgressive)
        Me.PnlScaleMinimum1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlScaleMinimum1.Location = New System.Drawing.Point(1, 1)
        Me.PnlScaleMinimum1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlScaleMinimum1.Name = "PnlScaleMinimum1"
        Me.PnlScaleMinimum1.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlScaleMinimum1.Size = New System.Drawing.Size(97, 22)
        Me.PnlScaleMinimum1.TabIndex = 6
        Me.PnlScaleMinimum1.TabStop = True
        '
        'NumProgressive
        '
        Me.NumProgressive.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumProgressive.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumProgressive.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumProgressive.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.NumProgressive.ForeColor = System.Drawing.Color.White
        Me.NumProgressive.Location = New System.Drawing.Point(3, 2)
        Me.NumProgressive.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumProgressive.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumProgressive.Name = "NumProgressive"
        Me.NumProgressive.Size = New System.Drawing.Size(91, 19)
        Me.NumProgressive.TabIndex = 6
        Me.NumProgressive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumProgressive.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoEllipsis = True
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnOk.Location = New System.Drawing.Point(373, 297)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 28)
        Me.BtnOk.TabIndex = 13
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'LblDescrCode_1
        '
        Me.LblDescrCode_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescrCode_1.AutoSize = True
        Me.LblDescrCode_1.Location = New System.Drawing.Point(214, 102)
        Me.LblDescrCode_1.Name = "LblDescrCode_1"
        Me.LblDescrCode_1.Size = New System.Drawing.Size(61, 14)
        Me.LblDescrCode_1.TabIndex = 4
        Me.LblDescrCode_1.Text = "Code_1:"
        '
        'PnlName
        '
        Me.PnlName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlName.BackColor = System.Drawing.Color.DimGray
        Me.PnlName.Controls.Add(Me.PnlNameBackground)
        Me.PnlName.Location = New System.Drawing.Point(215, 120)
        Me.PnlName.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlName.Name = "PnlName"
        Me.PnlName.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlName.Size = New System.Drawing.Size(130, 24)
        Me.PnlName.TabIndex = 4
        Me.PnlName.TabStop = True
        '
        'PnlNameBackground
        '
        Me.PnlNameBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlNameBackground.Controls.Add(Me.TxbCode_1)
        Me.PnlNameBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlNameBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlNameBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlNameBackground.Name = "PnlNameBackground"
        Me.PnlNameBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlNameBackground.Size = New System.Drawing.Size(128, 22)
        Me.PnlNameBackground.TabIndex = 4
        Me.PnlNameBackground.TabStop = True
        '
        'TxbCode_1
        '
        Me.TxbCode_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbCode_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbCode_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCode_1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbCode_1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbCode_1.ForeColor = System.Drawing.Color.White
        Me.TxbCode_1.Location = New System.Drawing.Point(4, 4)
        Me.TxbCode_1.MaxLength = 50
        Me.TxbCode_1.Name = "TxbCode_1"
        Me.TxbCode_1.Size = New System.Drawing.Size(120, 15)
        Me.TxbCode_1.TabIndex = 4
        Me.TxbCode_1.Text = "123456"
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(6, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(145, 18)
        Me.LblTitle.TabIndex = 12
        Me.LblTitle.Text = "Nuova Transazione"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Server:"
        '
        'PnlSeparator
        '
        Me.PnlSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlSeparator.Location = New System.Drawing.Point(5, 28)
        Me.PnlSeparator.Name = "PnlSeparator"
        Me.PnlSeparator.Size = New System.Drawing.Size(482, 1)
        Me.PnlSeparator.TabIndex = 0
        '
        'CmbWorkstation
        '
        Me.CmbWorkstation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbWorkstation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbWorkstation.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbWorkstation.DisplayMember = "1"
        Me.CmbWorkstation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbWorkstation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbWorkstation.ForeColor = System.Drawing.Color.White
        Me.CmbWorkstation.FormattingEnabled = True
        Me.CmbWorkstation.Location = New System.Drawing.Point(18, 120)
        Me.CmbWorkstation.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbWorkstation.MaxDropDownItems = 5
        Me.CmbWorkstation.Name = "CmbWorkstation"
        Me.CmbWorkstation.Size = New System.Drawing.Size(165, 24)
        Me.CmbWorkstation.TabIndex = 1
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoEllipsis = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancel.Location = New System.Drawing.Point(245, 297)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 28)
        Me.BtnCancel.TabIndex = 14
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'LblDate
        '
        Me.LblDate.AutoEllipsis = True
        Me.LblDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblDate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblDate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDate.Location = New System.Drawing.Point(17, 63)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(200, 20)
        Me.LblDate.TabIndex = 0
        Me.LblDate.Text = "martedì 25 dicembre 2015"
        Me.ToolTip1.SetToolTip(Me.LblDate, "Seleziona data pesata...")
        '
        'FormTransaction
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(500, 350)
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransaction"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dispositivo"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlControls.ResumeLayout(False)
        Me.PnlControls.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PnlLength.ResumeLayout(False)
        Me.PnlLength.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.NumLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlHeight.ResumeLayout(False)
        Me.PnlHeight.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        CType(Me.NumHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlWidth.ResumeLayout(False)
        Me.PnlWidth.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.NumWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.NumPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.NumWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.NumTare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SubPnlScaleMinimum1.ResumeLayout(False)
        Me.PnlScaleMinimum1.ResumeLayout(False)
        CType(Me.NumProgressive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlName.ResumeLayout(False)
        Me.PnlNameBackground.ResumeLayout(False)
        Me.PnlNameBackground.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlName As System.Windows.Forms.Panel
    Friend WithEvents PnlNameBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbCode_1 As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrCode_1 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents CmbWorkstation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PnlControls As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SubPnlScaleMinimum1 As System.Windows.Forms.Panel
    Friend WithEvents PnlScaleMinimum1 As System.Windows.Forms.Panel
    Friend WithEvents NumProgressive As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblWeight As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents NumWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NumTare As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbDevice As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblDescrCode_2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TxbCode_2 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblTime As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents NumPieces As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblDescrHeight As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents NumHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblDescrWidth As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents NumWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblDescrLength As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NumLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents PnlLength As System.Windows.Forms.Panel
    Friend WithEvents PnlHeight As System.Windows.Forms.Panel
    Friend WithEvents PnlWidth As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
