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
        CType(Me.DgvTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.DgvTransactions, 0, 0)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(0, 0)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.Padding = New System.Windows.Forms.Padding(6)
        Me.TlpMain.RowCount = 1
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Size = New System.Drawing.Size(884, 561)
        Me.TlpMain.TabIndex = 0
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
        Me.DgvTransactions.Location = New System.Drawing.Point(9, 9)
        Me.DgvTransactions.Name = "DgvTransactions"
        Me.DgvTransactions.ReadOnly = True
        Me.DgvTransactions.RowHeadersVisible = False
        Me.DgvTransactions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvTransactions.Size = New System.Drawing.Size(866, 543)
        Me.DgvTransactions.TabIndex = 0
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
        CType(Me.DgvTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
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
