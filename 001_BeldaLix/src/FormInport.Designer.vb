<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInport))
        Me.BtnInport = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblSettings = New System.Windows.Forms.Label()
        Me.LblExit = New System.Windows.Forms.Label()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlBackground = New System.Windows.Forms.Panel()
        Me.PnlEmpty = New System.Windows.Forms.Panel()
        Me.PnlProgress = New System.Windows.Forms.Panel()
        Me.LblProgress1 = New System.Windows.Forms.Label()
        Me.LblProgress2 = New System.Windows.Forms.Label()
        Me.InportBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.TimerReadSettings = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRestoreComponents = New System.Windows.Forms.Timer(Me.components)
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New BeldaLix.DataSetMain()
        Me.TransactionsTableAdapter = New BeldaLix.DataSetMainTableAdapters.TransactionsTableAdapter()
        Me.InportSettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InportSettingsTableAdapter = New BeldaLix.DataSetMainTableAdapters.InportSettingsTableAdapter()
        Me.InportBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetInport = New BeldaLix.DataSetInport()
        Me.InportTableAdapter = New BeldaLix.DataSetInportTableAdapters.PackageRecordTableAdapter()
        Me.PnlBorder.SuspendLayout()
        Me.PnlBackground.SuspendLayout()
        Me.PnlEmpty.SuspendLayout()
        Me.PnlProgress.SuspendLayout()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InportSettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InportBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetInport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnInport
        '
        Me.BtnInport.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnInport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInport.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInport.Location = New System.Drawing.Point(49, 63)
        Me.BtnInport.Name = "BtnInport"
        Me.BtnInport.Size = New System.Drawing.Size(208, 40)
        Me.BtnInport.TabIndex = 0
        Me.BtnInport.Text = "Avvia importazione"
        '
        'BtnExit
        '
        Me.BtnExit.BackgroundImage = CType(resources.GetObject("BtnExit.BackgroundImage"), System.Drawing.Image)
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnExit.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnExit.Location = New System.Drawing.Point(9, 9)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(36, 36)
        Me.BtnExit.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Esci")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'LblSettings
        '
        Me.LblSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSettings.AutoSize = True
        Me.LblSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblSettings.Location = New System.Drawing.Point(404, 18)
        Me.LblSettings.Name = "LblSettings"
        Me.LblSettings.Size = New System.Drawing.Size(82, 17)
        Me.LblSettings.TabIndex = 3
        Me.LblSettings.Text = "Impostazioni"
        Me.ToolTip1.SetToolTip(Me.LblSettings, "Modifica impostazioni per l'importazione...")
        '
        'LblExit
        '
        Me.LblExit.AutoSize = True
        Me.LblExit.Location = New System.Drawing.Point(48, 18)
        Me.LblExit.Name = "LblExit"
        Me.LblExit.Size = New System.Drawing.Size(30, 17)
        Me.LblExit.TabIndex = 11
        Me.LblExit.Text = "Esci"
        '
        'LblStatus
        '
        Me.LblStatus.AutoSize = True
        Me.LblStatus.Location = New System.Drawing.Point(48, 124)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(154, 17)
        Me.LblStatus.TabIndex = 12
        Me.LblStatus.Text = "Indice di partenza: 21486"
        '
        'PnlBorder
        '
        Me.PnlBorder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlBorder.BackColor = System.Drawing.Color.DarkGray
        Me.PnlBorder.Controls.Add(Me.PnlBackground)
        Me.PnlBorder.Location = New System.Drawing.Point(49, 153)
        Me.PnlBorder.Name = "PnlBorder"
        Me.PnlBorder.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlBorder.Size = New System.Drawing.Size(406, 32)
        Me.PnlBorder.TabIndex = 13
        '
        'PnlBackground
        '
        Me.PnlBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlBackground.Controls.Add(Me.PnlEmpty)
        Me.PnlBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlBackground.Name = "PnlBackground"
        Me.PnlBackground.Padding = New System.Windows.Forms.Padding(2)
        Me.PnlBackground.Size = New System.Drawing.Size(404, 30)
        Me.PnlBackground.TabIndex = 0
        '
        'PnlEmpty
        '
        Me.PnlEmpty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlEmpty.Controls.Add(Me.PnlProgress)
        Me.PnlEmpty.Controls.Add(Me.LblProgress2)
        Me.PnlEmpty.Location = New System.Drawing.Point(2, 2)
        Me.PnlEmpty.Name = "PnlEmpty"
        Me.PnlEmpty.Size = New System.Drawing.Size(400, 26)
        Me.PnlEmpty.TabIndex = 0
        '
        'PnlProgress
        '
        Me.PnlProgress.BackColor = System.Drawing.Color.DarkGray
        Me.PnlProgress.Controls.Add(Me.LblProgress1)
        Me.PnlProgress.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlProgress.Location = New System.Drawing.Point(0, 0)
        Me.PnlProgress.Margin = New System.Windows.Forms.Padding(1)
        Me.PnlProgress.Name = "PnlProgress"
        Me.PnlProgress.Size = New System.Drawing.Size(135, 26)
        Me.PnlProgress.TabIndex = 14
        '
        'LblProgress1
        '
        Me.LblProgress1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblProgress1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgress1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.LblProgress1.Location = New System.Drawing.Point(0, 0)
        Me.LblProgress1.Name = "LblProgress1"
        Me.LblProgress1.Size = New System.Drawing.Size(400, 26)
        Me.LblProgress1.TabIndex = 0
        Me.LblProgress1.Text = "Importazione 100% completata..."
        Me.LblProgress1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProgress2
        '
        Me.LblProgress2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProgress2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgress2.Location = New System.Drawing.Point(0, 0)
        Me.LblProgress2.Name = "LblProgress2"
        Me.LblProgress2.Size = New System.Drawing.Size(400, 26)
        Me.LblProgress2.TabIndex = 15
        Me.LblProgress2.Text = "Importazione 100% completata..."
        Me.LblProgress2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InportBackgroundWorker
        '
        Me.InportBackgroundWorker.WorkerReportsProgress = True
        Me.InportBackgroundWorker.WorkerSupportsCancellation = True
        '
        'TimerReadSettings
        '
        Me.TimerReadSettings.Interval = 5000
        '
        'TimerRestoreComponents
        '
        Me.TimerRestoreComponents.Interval = 10000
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
        'InportSettingsBindingSource
        '
        Me.InportSettingsBindingSource.DataMember = "InportSettings"
        Me.InportSettingsBindingSource.DataSource = Me.DataSetMain
        '
        'InportSettingsTableAdapter
        '
        Me.InportSettingsTableAdapter.ClearBeforeFill = True
        '
        'InportBindingSource
        '
        Me.InportBindingSource.DataMember = "PackageRecord"
        Me.InportBindingSource.DataSource = Me.DataSetInport
        '
        'DataSetInport
        '
        Me.DataSetInport.DataSetName = "DataSetInport"
        Me.DataSetInport.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InportTableAdapter
        '
        Me.InportTableAdapter.ClearBeforeFill = True
        '
        'FormInport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(504, 225)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlBorder)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.LblExit)
        Me.Controls.Add(Me.LblSettings)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnInport)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importazione dati Bizerba"
        Me.PnlBorder.ResumeLayout(False)
        Me.PnlBackground.ResumeLayout(False)
        Me.PnlEmpty.ResumeLayout(False)
        Me.PnlProgress.ResumeLayout(False)
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InportSettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InportBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetInport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnInport As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LblSettings As System.Windows.Forms.Label
    Friend WithEvents LblExit As System.Windows.Forms.Label
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents PnlBorder As System.Windows.Forms.Panel
    Friend WithEvents PnlBackground As System.Windows.Forms.Panel
    Friend WithEvents PnlEmpty As System.Windows.Forms.Panel
    Friend WithEvents PnlProgress As System.Windows.Forms.Panel
    Friend WithEvents LblProgress1 As System.Windows.Forms.Label
    Friend WithEvents LblProgress2 As System.Windows.Forms.Label
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetMain As BeldaLix.DataSetMain
    Friend WithEvents TransactionsTableAdapter As BeldaLix.DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents InportBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerReadSettings As System.Windows.Forms.Timer
    Friend WithEvents TimerRestoreComponents As System.Windows.Forms.Timer
    Friend WithEvents InportBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetInport As BeldaLix.DataSetInport
    Friend WithEvents InportSettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InportSettingsTableAdapter As BeldaLix.DataSetMainTableAdapters.InportSettingsTableAdapter
    Friend WithEvents InportTableAdapter As BeldaLix.DataSetInportTableAdapters.PackageRecordTableAdapter
End Class
