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
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.FlpToolbar = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnFirst = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnDownload = New System.Windows.Forms.Button()
        Me.BtnCamera = New System.Windows.Forms.Button()
        Me.BtnSettings = New System.Windows.Forms.Button()
        Me.TipToolbar = New System.Windows.Forms.ToolTip(Me.components)
        Me.DgvTransactions = New System.Windows.Forms.DataGridView()
        Me.ColID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColGross = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode_8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColProgressive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPlatform = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPieces = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPmu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDevice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColWorkstation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New BeldaLix.DataSetMain()
        Me.TransactionsTableAdapter = New BeldaLix.DataSetMainTableAdapters.TransactionsTableAdapter()
        Me.TlpMain.SuspendLayout()
        Me.FlpToolbar.SuspendLayout()
        CType(Me.DgvTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.FlpToolbar, 0, 0)
        Me.TlpMain.Controls.Add(Me.DgvTransactions, 0, 1)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(0, 0)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.Padding = New System.Windows.Forms.Padding(6)
        Me.TlpMain.RowCount = 2
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Size = New System.Drawing.Size(884, 561)
        Me.TlpMain.TabIndex = 0
        '
        'FlpToolbar
        '
        Me.FlpToolbar.AutoSize = True
        Me.FlpToolbar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlpToolbar.Controls.Add(Me.BtnAdd)
        Me.FlpToolbar.Controls.Add(Me.BtnEdit)
        Me.FlpToolbar.Controls.Add(Me.BtnDelete)
        Me.FlpToolbar.Controls.Add(Me.BtnFirst)
        Me.FlpToolbar.Controls.Add(Me.BtnBack)
        Me.FlpToolbar.Controls.Add(Me.BtnNext)
        Me.FlpToolbar.Controls.Add(Me.BtnLast)
        Me.FlpToolbar.Controls.Add(Me.BtnRefresh)
        Me.FlpToolbar.Controls.Add(Me.BtnPrint)
        Me.FlpToolbar.Controls.Add(Me.BtnSave)
        Me.FlpToolbar.Controls.Add(Me.BtnDownload)
        Me.FlpToolbar.Controls.Add(Me.BtnCamera)
        Me.FlpToolbar.Controls.Add(Me.BtnSettings)
        Me.FlpToolbar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlpToolbar.Location = New System.Drawing.Point(9, 9)
        Me.FlpToolbar.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.FlpToolbar.Name = "FlpToolbar"
        Me.FlpToolbar.Size = New System.Drawing.Size(866, 48)
        Me.FlpToolbar.TabIndex = 0
        Me.FlpToolbar.WrapContents = False
        '
        'BtnAdd
        '
        Me.BtnAdd.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdd.Location = New System.Drawing.Point(0, 0)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(48, 48)
        Me.BtnAdd.TabIndex = 0
        Me.TipToolbar.SetToolTip(Me.BtnAdd, "Nuova pesata")
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEdit.Location = New System.Drawing.Point(52, 0)
        Me.BtnEdit.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(48, 48)
        Me.BtnEdit.TabIndex = 1
        Me.TipToolbar.SetToolTip(Me.BtnEdit, "Modifica pesata")
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelete.Location = New System.Drawing.Point(104, 0)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(48, 48)
        Me.BtnDelete.TabIndex = 2
        Me.TipToolbar.SetToolTip(Me.BtnDelete, "Elimina pesata")
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnFirst
        '
        Me.BtnFirst.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFirst.Location = New System.Drawing.Point(156, 0)
        Me.BtnFirst.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnFirst.Name = "BtnFirst"
        Me.BtnFirst.Size = New System.Drawing.Size(48, 48)
        Me.BtnFirst.TabIndex = 3
        Me.TipToolbar.SetToolTip(Me.BtnFirst, "Prima pesata")
        Me.BtnFirst.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Location = New System.Drawing.Point(208, 0)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(48, 48)
        Me.BtnBack.TabIndex = 4
        Me.TipToolbar.SetToolTip(Me.BtnBack, "Pesata precedente")
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNext.Location = New System.Drawing.Point(260, 0)
        Me.BtnNext.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(48, 48)
        Me.BtnNext.TabIndex = 5
        Me.TipToolbar.SetToolTip(Me.BtnNext, "Pesata successiva")
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'BtnLast
        '
        Me.BtnLast.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLast.Location = New System.Drawing.Point(312, 0)
        Me.BtnLast.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnLast.Name = "BtnLast"
        Me.BtnLast.Size = New System.Drawing.Size(48, 48)
        Me.BtnLast.TabIndex = 6
        Me.TipToolbar.SetToolTip(Me.BtnLast, "Ultima pesata")
        Me.BtnLast.UseVisualStyleBackColor = True
        '
        'BtnRefresh
        '
        Me.BtnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Location = New System.Drawing.Point(364, 0)
        Me.BtnRefresh.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(48, 48)
        Me.BtnRefresh.TabIndex = 7
        Me.TipToolbar.SetToolTip(Me.BtnRefresh, "Aggiorna")
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrint.Location = New System.Drawing.Point(416, 0)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(48, 48)
        Me.BtnPrint.TabIndex = 8
        Me.TipToolbar.SetToolTip(Me.BtnPrint, "Stampa")
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSave.Location = New System.Drawing.Point(468, 0)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(48, 48)
        Me.BtnSave.TabIndex = 9
        Me.TipToolbar.SetToolTip(Me.BtnSave, "Esporta")
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnDownload
        '
        Me.BtnDownload.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDownload.Location = New System.Drawing.Point(520, 0)
        Me.BtnDownload.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnDownload.Name = "BtnDownload"
        Me.BtnDownload.Size = New System.Drawing.Size(48, 48)
        Me.BtnDownload.TabIndex = 10
        Me.TipToolbar.SetToolTip(Me.BtnDownload, "Importa")
        Me.BtnDownload.UseVisualStyleBackColor = True
        '
        'BtnCamera
        '
        Me.BtnCamera.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnCamera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCamera.Location = New System.Drawing.Point(572, 0)
        Me.BtnCamera.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnCamera.Name = "BtnCamera"
        Me.BtnCamera.Size = New System.Drawing.Size(48, 48)
        Me.BtnCamera.TabIndex = 11
        Me.TipToolbar.SetToolTip(Me.BtnCamera, "Istantanea")
        Me.BtnCamera.UseVisualStyleBackColor = True
        Me.BtnCamera.Visible = False
        '
        'BtnSettings
        '
        Me.BtnSettings.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BtnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSettings.Location = New System.Drawing.Point(624, 0)
        Me.BtnSettings.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(48, 48)
        Me.BtnSettings.TabIndex = 12
        Me.TipToolbar.SetToolTip(Me.BtnSettings, "Impostazioni")
        Me.BtnSettings.UseVisualStyleBackColor = True
        '
        'DgvTransactions
        '
        Me.DgvTransactions.AllowUserToAddRows = False
        Me.DgvTransactions.AllowUserToDeleteRows = False
        Me.DgvTransactions.AllowUserToResizeRows = False
        Me.DgvTransactions.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DgvTransactions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvTransactions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTransactions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColID, Me.ColDateTime, Me.ColNet, Me.ColTare, Me.ColGross, Me.ColCode_1, Me.ColCode_2, Me.ColCode_3, Me.ColCode_4, Me.ColCode_5, Me.ColCode_6, Me.ColCode_7, Me.ColCode_8, Me.ColProgressive, Me.ColPlatform, Me.ColPieces, Me.ColPmu, Me.ColWidth, Me.ColLength, Me.ColHeight, Me.ColVolume, Me.ColDevice, Me.ColWorkstation})
        Me.DgvTransactions.DataSource = Me.TransactionsBindingSource
        Me.DgvTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTransactions.EnableHeadersVisualStyles = False
        Me.DgvTransactions.Location = New System.Drawing.Point(9, 66)
        Me.DgvTransactions.Name = "DgvTransactions"
        Me.DgvTransactions.ReadOnly = True
        Me.DgvTransactions.RowHeadersVisible = False
        Me.DgvTransactions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvTransactions.Size = New System.Drawing.Size(866, 486)
        Me.DgvTransactions.TabIndex = 1
        '
        'ColID
        '
        Me.ColID.DataPropertyName = "ID"
        Me.ColID.HeaderText = "ID"
        Me.ColID.Name = "ColID"
        Me.ColID.ReadOnly = True
        '
        'ColDateTime
        '
        Me.ColDateTime.DataPropertyName = "DateTime"
        Me.ColDateTime.HeaderText = "Data/Ora"
        Me.ColDateTime.Name = "ColDateTime"
        Me.ColDateTime.ReadOnly = True
        Me.ColDateTime.FillWeight = 180.0!
        '
        'ColNet
        '
        Me.ColNet.DataPropertyName = "Net"
        Me.ColNet.HeaderText = "Peso Netto"
        Me.ColNet.Name = "ColNet"
        Me.ColNet.ReadOnly = True
        '
        'ColTare
        '
        Me.ColTare.DataPropertyName = "Tare"
        Me.ColTare.HeaderText = "Tara"
        Me.ColTare.Name = "ColTare"
        Me.ColTare.ReadOnly = True
        '
        'ColGross
        '
        Me.ColGross.DataPropertyName = "Gross"
        Me.ColGross.HeaderText = "Peso Lordo"
        Me.ColGross.Name = "ColGross"
        Me.ColGross.ReadOnly = True
        '
        'ColCode_1
        '
        Me.ColCode_1.DataPropertyName = "Code_1"
        Me.ColCode_1.HeaderText = "Codice 1"
        Me.ColCode_1.Name = "ColCode_1"
        Me.ColCode_1.ReadOnly = True
        '
        'ColCode_2
        '
        Me.ColCode_2.DataPropertyName = "Code_2"
        Me.ColCode_2.HeaderText = "Codice 2"
        Me.ColCode_2.Name = "ColCode_2"
        Me.ColCode_2.ReadOnly = True
        '
        'ColCode_3
        '
        Me.ColCode_3.DataPropertyName = "Code_3"
        Me.ColCode_3.HeaderText = "Codice 3"
        Me.ColCode_3.Name = "ColCode_3"
        Me.ColCode_3.ReadOnly = True
        '
        'ColCode_4
        '
        Me.ColCode_4.DataPropertyName = "Code_4"
        Me.ColCode_4.HeaderText = "Codice 4"
        Me.ColCode_4.Name = "ColCode_4"
        Me.ColCode_4.ReadOnly = True
        '
        'ColCode_5
        '
        Me.ColCode_5.DataPropertyName = "Code_5"
        Me.ColCode_5.HeaderText = "Codice 5"
        Me.ColCode_5.Name = "ColCode_5"
        Me.ColCode_5.ReadOnly = True
        '
        'ColCode_6
        '
        Me.ColCode_6.DataPropertyName = "Code_6"
        Me.ColCode_6.HeaderText = "Codice 6"
        Me.ColCode_6.Name = "ColCode_6"
        Me.ColCode_6.ReadOnly = True
        '
        'ColCode_7
        '
        Me.ColCode_7.DataPropertyName = "Code_7"
        Me.ColCode_7.HeaderText = "Codice 7"
        Me.ColCode_7.Name = "ColCode_7"
        Me.ColCode_7.ReadOnly = True
        '
        'ColCode_8
        '
        Me.ColCode_8.DataPropertyName = "Code_8"
        Me.ColCode_8.HeaderText = "Codice 8"
        Me.ColCode_8.Name = "ColCode_8"
        Me.ColCode_8.ReadOnly = True
        '
        'ColProgressive
        '
        Me.ColProgressive.DataPropertyName = "Progressive"
        Me.ColProgressive.HeaderText = "Progressivo"
        Me.ColProgressive.Name = "ColProgressive"
        Me.ColProgressive.ReadOnly = True
        '
        'ColPlatform
        '
        Me.ColPlatform.DataPropertyName = "Platform"
        Me.ColPlatform.HeaderText = "N° Bilancia"
        Me.ColPlatform.Name = "ColPlatform"
        Me.ColPlatform.ReadOnly = True
        '
        'ColPieces
        '
        Me.ColPieces.DataPropertyName = "Pieces"
        Me.ColPieces.HeaderText = "N° Pezzi"
        Me.ColPieces.Name = "ColPieces"
        Me.ColPieces.ReadOnly = True
        '
        'ColPmu
        '
        Me.ColPmu.DataPropertyName = "Pmu"
        Me.ColPmu.HeaderText = "P.M.U."
        Me.ColPmu.Name = "ColPmu"
        Me.ColPmu.ReadOnly = True
        '
        'ColWidth
        '
        Me.ColWidth.DataPropertyName = "Width"
        Me.ColWidth.HeaderText = "Larghezza"
        Me.ColWidth.Name = "ColWidth"
        Me.ColWidth.ReadOnly = True
        '
        'ColLength
        '
        Me.ColLength.DataPropertyName = "Length"
        Me.ColLength.HeaderText = "Lunghezza"
        Me.ColLength.Name = "ColLength"
        Me.ColLength.ReadOnly = True
        '
        'ColHeight
        '
        Me.ColHeight.DataPropertyName = "Height"
        Me.ColHeight.HeaderText = "Altezza"
        Me.ColHeight.Name = "ColHeight"
        Me.ColHeight.ReadOnly = True
        '
        'ColVolume
        '
        Me.ColVolume.DataPropertyName = "Volume"
        Me.ColVolume.HeaderText = "Volume"
        Me.ColVolume.Name = "ColVolume"
        Me.ColVolume.ReadOnly = True
        '
        'ColDevice
        '
        Me.ColDevice.DataPropertyName = "Device"
        Me.ColDevice.HeaderText = "Dispositivo"
        Me.ColDevice.Name = "ColDevice"
        Me.ColDevice.ReadOnly = True
        '
        'ColWorkstation
        '
        Me.ColWorkstation.DataPropertyName = "Workstation"
        Me.ColWorkstation.HeaderText = "Server"
        Me.ColWorkstation.Name = "ColWorkstation"
        Me.ColWorkstation.ReadOnly = True
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.TlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(640, 400)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ixdezo PC Recorder"
        Me.TlpMain.ResumeLayout(False)
        Me.TlpMain.PerformLayout()
        Me.FlpToolbar.ResumeLayout(False)
        CType(Me.DgvTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlpToolbar As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnDownload As System.Windows.Forms.Button
    Friend WithEvents BtnCamera As System.Windows.Forms.Button
    Friend WithEvents BtnSettings As System.Windows.Forms.Button
    Friend WithEvents TipToolbar As System.Windows.Forms.ToolTip
    Friend WithEvents DgvTransactions As System.Windows.Forms.DataGridView
    Friend WithEvents ColID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColGross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode_8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColProgressive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPlatform As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPieces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPmu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDevice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColWorkstation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetMain As BeldaLix.DataSetMain
    Friend WithEvents TransactionsTableAdapter As BeldaLix.DataSetMainTableAdapters.TransactionsTableAdapter
End Class
