<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.PnlLeft = New System.Windows.Forms.Panel()
        Me.PnlIcon = New System.Windows.Forms.Panel()
        Me.PnlProgressBorder = New System.Windows.Forms.Panel()
        Me.PnlProgress = New System.Windows.Forms.Panel()
        Me.PnlNetworks = New System.Windows.Forms.Panel()
        Me.LblTitleNetworks = New System.Windows.Forms.Label()
        Me.DataGridNetworks = New System.Windows.Forms.DataGridView()
        Me.ColumnNetworks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnMinimize = New System.Windows.Forms.Button()
        Me.DataGridDevices = New System.Windows.Forms.DataGridView()
        Me.ColumnItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnMac = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnModel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnType = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColumnPrint = New System.Windows.Forms.DataGridViewImageColumn()
        Me.PrinterContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BtnPrinter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblNumDevices = New System.Windows.Forms.Label()
        Me.LblOpenWebServer = New System.Windows.Forms.Label()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.BtnSearch = New NET_Finder.RoundedButton()
        Me.PnlLeft.SuspendLayout()
        Me.PnlProgressBorder.SuspendLayout()
        Me.PnlNetworks.SuspendLayout()
        CType(Me.DataGridNetworks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrinterContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(48, 17)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(150, 21)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Ixdezo NET Finder"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(705, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(45, 40)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "r"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'PnlLeft
        '
        Me.PnlLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.PnlLeft.Controls.Add(Me.PnlIcon)
        Me.PnlLeft.Controls.Add(Me.PnlProgressBorder)
        Me.PnlLeft.Controls.Add(Me.PnlNetworks)
        Me.PnlLeft.Controls.Add(Me.LblTitle)
        Me.PnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.PnlLeft.Name = "PnlLeft"
        Me.PnlLeft.Size = New System.Drawing.Size(260, 500)
        Me.PnlLeft.TabIndex = 2
        '
        'PnlIcon
        '
        Me.PnlIcon.BackgroundImage = CType(resources.GetObject("PnlIcon.BackgroundImage"), System.Drawing.Image)
        Me.PnlIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlIcon.Location = New System.Drawing.Point(11, 10)
        Me.PnlIcon.Name = "PnlIcon"
        Me.PnlIcon.Size = New System.Drawing.Size(32, 32)
        Me.PnlIcon.TabIndex = 10
        '
        'PnlProgressBorder
        '
        Me.PnlProgressBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.PnlProgressBorder.Controls.Add(Me.PnlProgress)
        Me.PnlProgressBorder.Location = New System.Drawing.Point(0, 53)
        Me.PnlProgressBorder.Name = "PnlProgressBorder"
        Me.PnlProgressBorder.Size = New System.Drawing.Size(260, 3)
        Me.PnlProgressBorder.TabIndex = 8
        '
        'PnlProgress
        '
        Me.PnlProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.PnlProgress.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlProgress.Location = New System.Drawing.Point(0, 0)
        Me.PnlProgress.Name = "PnlProgress"
        Me.PnlProgress.Size = New System.Drawing.Size(73, 3)
        Me.PnlProgress.TabIndex = 0
        '
        'PnlNetworks
        '
        Me.PnlNetworks.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.PnlNetworks.Controls.Add(Me.LblTitleNetworks)
        Me.PnlNetworks.Controls.Add(Me.DataGridNetworks)
        Me.PnlNetworks.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlNetworks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PnlNetworks.Location = New System.Drawing.Point(0, 56)
        Me.PnlNetworks.Name = "PnlNetworks"
        Me.PnlNetworks.Size = New System.Drawing.Size(260, 444)
        Me.PnlNetworks.TabIndex = 3
        '
        'LblTitleNetworks
        '
        Me.LblTitleNetworks.AutoSize = True
        Me.LblTitleNetworks.Location = New System.Drawing.Point(17, 16)
        Me.LblTitleNetworks.Name = "LblTitleNetworks"
        Me.LblTitleNetworks.Size = New System.Drawing.Size(124, 17)
        Me.LblTitleNetworks.TabIndex = 3
        Me.LblTitleNetworks.Text = "Network interfaces:"
        '
        'DataGridNetworks
        '
        Me.DataGridNetworks.AllowUserToAddRows = False
        Me.DataGridNetworks.AllowUserToDeleteRows = False
        Me.DataGridNetworks.AllowUserToResizeColumns = False
        Me.DataGridNetworks.AllowUserToResizeRows = False
        Me.DataGridNetworks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridNetworks.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.DataGridNetworks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridNetworks.CausesValidation = False
        Me.DataGridNetworks.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridNetworks.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridNetworks.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridNetworks.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridNetworks.ColumnHeadersHeight = 40
        Me.DataGridNetworks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridNetworks.ColumnHeadersVisible = False
        Me.DataGridNetworks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNetworks})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(177, Byte), Integer))
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(217, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridNetworks.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridNetworks.EnableHeadersVisualStyles = False
        Me.DataGridNetworks.GridColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.DataGridNetworks.Location = New System.Drawing.Point(12, 44)
        Me.DataGridNetworks.MultiSelect = False
        Me.DataGridNetworks.Name = "DataGridNetworks"
        Me.DataGridNetworks.ReadOnly = True
        Me.DataGridNetworks.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridNetworks.RowHeadersVisible = False
        Me.DataGridNetworks.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridNetworks.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridNetworks.RowTemplate.Height = 18
        Me.DataGridNetworks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridNetworks.ShowEditingIcon = False
        Me.DataGridNetworks.Size = New System.Drawing.Size(238, 383)
        Me.DataGridNetworks.TabIndex = 3
        '
        'ColumnNetworks
        '
        Me.ColumnNetworks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnNetworks.HeaderText = "Network interfaces:"
        Me.ColumnNetworks.Name = "ColumnNetworks"
        Me.ColumnNetworks.ReadOnly = True
        Me.ColumnNetworks.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BtnMinimize
        '
        Me.BtnMinimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMinimize.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.BtnMinimize.FlatAppearance.BorderSize = 0
        Me.BtnMinimize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.BtnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMinimize.Font = New System.Drawing.Font("Webdings", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BtnMinimize.Location = New System.Drawing.Point(660, 10)
        Me.BtnMinimize.Name = "BtnMinimize"
        Me.BtnMinimize.Size = New System.Drawing.Size(45, 40)
        Me.BtnMinimize.TabIndex = 4
        Me.BtnMinimize.Text = "0"
        Me.BtnMinimize.UseVisualStyleBackColor = True
        '
        'DataGridDevices
        '
        Me.DataGridDevices.AllowUserToAddRows = False
        Me.DataGridDevices.AllowUserToDeleteRows = False
        Me.DataGridDevices.AllowUserToResizeColumns = False
        Me.DataGridDevices.AllowUserToResizeRows = False
        Me.DataGridDevices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridDevices.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.DataGridDevices.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridDevices.CausesValidation = False
        Me.DataGridDevices.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DataGridDevices.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridDevices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridDevices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridDevices.ColumnHeadersVisible = False
        Me.DataGridDevices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnItem, Me.ColumnAddress, Me.ColumnMac, Me.ColumnModel, Me.ColumnType, Me.ColumnPrint, Me.ColumnEmpty})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(78, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 11.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(68, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(237, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridDevices.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridDevices.EnableHeadersVisualStyles = False
        Me.DataGridDevices.GridColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridDevices.Location = New System.Drawing.Point(278, 90)
        Me.DataGridDevices.MultiSelect = False
        Me.DataGridDevices.Name = "DataGridDevices"
        Me.DataGridDevices.ReadOnly = True
        Me.DataGridDevices.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridDevices.RowHeadersVisible = False
        Me.DataGridDevices.RowTemplate.Height = 50
        Me.DataGridDevices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridDevices.ShowEditingIcon = False
        Me.DataGridDevices.Size = New System.Drawing.Size(470, 398)
        Me.DataGridDevices.TabIndex = 5
        '
        'ColumnItem
        '
        Me.ColumnItem.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnItem.HeaderText = "Nr."
        Me.ColumnItem.Name = "ColumnItem"
        Me.ColumnItem.ReadOnly = True
        Me.ColumnItem.Width = 35
        '
        'ColumnAddress
        '
        Me.ColumnAddress.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnAddress.HeaderText = "IP Address"
        Me.ColumnAddress.Name = "ColumnAddress"
        Me.ColumnAddress.ReadOnly = True
        Me.ColumnAddress.Width = 135
        '
        'ColumnMac
        '
        Me.ColumnMac.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnMac.HeaderText = "MAC Address"
        Me.ColumnMac.Name = "ColumnMac"
        Me.ColumnMac.ReadOnly = True
        Me.ColumnMac.Width = 165
        '
        'ColumnModel
        '
        Me.ColumnModel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnModel.FillWeight = 50.0!
        Me.ColumnModel.HeaderText = "Model"
        Me.ColumnModel.Name = "ColumnModel"
        Me.ColumnModel.ReadOnly = True
        Me.ColumnModel.Width = 70
        '
        'ColumnType
        '
        Me.ColumnType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnType.HeaderText = "WiFi"
        Me.ColumnType.Image = CType(resources.GetObject("ColumnType.Image"), System.Drawing.Image)
        Me.ColumnType.Name = "ColumnType"
        Me.ColumnType.ReadOnly = True
        Me.ColumnType.Width = 40
        '
        'ColumnPrint
        '
        Me.ColumnPrint.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColumnPrint.ContextMenuStrip = Me.PrinterContextMenu
        Me.ColumnPrint.HeaderText = "Print"
        Me.ColumnPrint.Image = CType(resources.GetObject("ColumnPrint.Image"), System.Drawing.Image)
        Me.ColumnPrint.Name = "ColumnPrint"
        Me.ColumnPrint.ReadOnly = True
        Me.ColumnPrint.ToolTipText = "Print MAC Address"
        Me.ColumnPrint.Visible = False
        Me.ColumnPrint.Width = 40
        '
        'PrinterContextMenu
        '
        Me.PrinterContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrinter})
        Me.PrinterContextMenu.Name = "PrinterContextMenu"
        Me.PrinterContextMenu.Size = New System.Drawing.Size(193, 26)
        '
        'BtnPrinter
        '
        Me.BtnPrinter.Image = CType(resources.GetObject("BtnPrinter.Image"), System.Drawing.Image)
        Me.BtnPrinter.Name = "BtnPrinter"
        Me.BtnPrinter.Size = New System.Drawing.Size(192, 22)
        Me.BtnPrinter.Text = "Select default printer..."
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnEmpty.HeaderText = ""
        Me.ColumnEmpty.Name = "ColumnEmpty"
        Me.ColumnEmpty.ReadOnly = True
        '
        'LblNumDevices
        '
        Me.LblNumDevices.AutoSize = True
        Me.LblNumDevices.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumDevices.Location = New System.Drawing.Point(288, 70)
        Me.LblNumDevices.Name = "LblNumDevices"
        Me.LblNumDevices.Size = New System.Drawing.Size(131, 17)
        Me.LblNumDevices.TabIndex = 7
        Me.LblNumDevices.Text = "No devices found . . ."
        Me.LblNumDevices.Visible = False
        '
        'LblOpenWebServer
        '
        Me.LblOpenWebServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOpenWebServer.AutoSize = True
        Me.LblOpenWebServer.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOpenWebServer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.LblOpenWebServer.Location = New System.Drawing.Point(513, 70)
        Me.LblOpenWebServer.Name = "LblOpenWebServer"
        Me.LblOpenWebServer.Size = New System.Drawing.Size(237, 17)
        Me.LblOpenWebServer.TabIndex = 8
        Me.LblOpenWebServer.Text = "Double click to open web interface . . ."
        Me.LblOpenWebServer.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewImageColumn1.HeaderText = "WiFi"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 40
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewImageColumn2.ContextMenuStrip = Me.PrinterContextMenu
        Me.DataGridViewImageColumn2.HeaderText = "Print"
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.ToolTipText = "Print MAC Address"
        Me.DataGridViewImageColumn2.Visible = False
        Me.DataGridViewImageColumn2.Width = 40
        '
        'BtnSearch
        '
        Me.BtnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.BtnSearch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.BtnSearch.FlatAppearance.BorderSize = 0
        Me.BtnSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.BtnSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.BtnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.BtnSearch.Image = CType(resources.GetObject("BtnSearch.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(275, 9)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BtnSearch.Size = New System.Drawing.Size(190, 37)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = " Search devices"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = False
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(760, 500)
        Me.Controls.Add(Me.LblOpenWebServer)
        Me.Controls.Add(Me.LblNumDevices)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.DataGridDevices)
        Me.Controls.Add(Me.BtnMinimize)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.PnlLeft)
        Me.Font = New System.Drawing.Font("Century Gothic", 11.25!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NET Finder"
        Me.PnlLeft.ResumeLayout(False)
        Me.PnlLeft.PerformLayout()
        Me.PnlProgressBorder.ResumeLayout(False)
        Me.PnlNetworks.ResumeLayout(False)
        Me.PnlNetworks.PerformLayout()
        CType(Me.DataGridNetworks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridDevices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrinterContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents PnlLeft As System.Windows.Forms.Panel
    Friend WithEvents PnlNetworks As System.Windows.Forms.Panel
    Friend WithEvents DataGridNetworks As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnNetworks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblTitleNetworks As System.Windows.Forms.Label
    Friend WithEvents BtnMinimize As System.Windows.Forms.Button
    Friend WithEvents DataGridDevices As System.Windows.Forms.DataGridView
    Friend WithEvents BtnSearch As NET_Finder.RoundedButton
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents LblNumDevices As System.Windows.Forms.Label
    Friend WithEvents PnlProgressBorder As System.Windows.Forms.Panel
    Friend WithEvents PnlProgress As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents LblOpenWebServer As System.Windows.Forms.Label
    Friend WithEvents ColumnItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMac As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnModel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnType As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColumnPrint As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents PrinterContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BtnPrinter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnEmpty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlIcon As System.Windows.Forms.Panel

End Class
