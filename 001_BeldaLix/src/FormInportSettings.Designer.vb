<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInportSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInportSettings))
        Me.PnlDatabase = New System.Windows.Forms.Panel()
        Me.PnlDatabaseBackground = New System.Windows.Forms.Panel()
        Me.TxbDatabase = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.CmbServer = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlUser = New System.Windows.Forms.Panel()
        Me.PnlUserBackground = New System.Windows.Forms.Panel()
        Me.TxbUser = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlPassword = New System.Windows.Forms.Panel()
        Me.PnlPasswordBackground = New System.Windows.Forms.Panel()
        Me.TxbPassword = New System.Windows.Forms.TextBox()
        Me.PnlRemoteDatabase = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.LblWait = New System.Windows.Forms.Label()
        Me.PnlLastIndex = New System.Windows.Forms.Panel()
        Me.PnlBorderLastIndex = New System.Windows.Forms.Panel()
        Me.NumLastIndex = New System.Windows.Forms.NumericUpDown()
        Me.CmbMaxRecords = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PnlDatabase.SuspendLayout()
        Me.PnlDatabaseBackground.SuspendLayout()
        Me.PnlUser.SuspendLayout()
        Me.PnlUserBackground.SuspendLayout()
        Me.PnlPassword.SuspendLayout()
        Me.PnlPasswordBackground.SuspendLayout()
        Me.PnlRemoteDatabase.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.PnlLastIndex.SuspendLayout()
        Me.PnlBorderLastIndex.SuspendLayout()
        CType(Me.NumLastIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlDatabase
        '
        Me.PnlDatabase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlDatabase.BackColor = System.Drawing.Color.DimGray
        Me.PnlDatabase.Controls.Add(Me.PnlDatabaseBackground)
        Me.PnlDatabase.Location = New System.Drawing.Point(213, 22)
        Me.PnlDatabase.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlDatabase.Name = "PnlDatabase"
        Me.PnlDatabase.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlDatabase.Size = New System.Drawing.Size(175, 26)
        Me.PnlDatabase.TabIndex = 15
        '
        'PnlDatabaseBackground
        '
        Me.PnlDatabaseBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlDatabaseBackground.Controls.Add(Me.TxbDatabase)
        Me.PnlDatabaseBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDatabaseBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlDatabaseBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlDatabaseBackground.Name = "PnlDatabaseBackground"
        Me.PnlDatabaseBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlDatabaseBackground.Size = New System.Drawing.Size(173, 24)
        Me.PnlDatabaseBackground.TabIndex = 1
        '
        'TxbDatabase
        '
        Me.TxbDatabase.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbDatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbDatabase.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbDatabase.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbDatabase.ForeColor = System.Drawing.Color.White
        Me.TxbDatabase.Location = New System.Drawing.Point(4, 3)
        Me.TxbDatabase.Name = "TxbDatabase"
        Me.TxbDatabase.Size = New System.Drawing.Size(165, 18)
        Me.TxbDatabase.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoEllipsis = True
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnOk.Location = New System.Drawing.Point(308, 167)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 28)
        Me.BtnOk.TabIndex = 20
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoEllipsis = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancel.Location = New System.Drawing.Point(213, 167)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtnCancel.TabIndex = 21
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'CmbServer
        '
        Me.CmbServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbServer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbServer.ForeColor = System.Drawing.Color.White
        Me.CmbServer.FormattingEnabled = True
        Me.CmbServer.Location = New System.Drawing.Point(19, 22)
        Me.CmbServer.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbServer.MaxDropDownItems = 5
        Me.CmbServer.Name = "CmbServer"
        Me.CmbServer.Size = New System.Drawing.Size(175, 25)
        Me.CmbServer.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 14)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Server:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Database:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 14)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "User:"
        '
        'PnlUser
        '
        Me.PnlUser.BackColor = System.Drawing.Color.DimGray
        Me.PnlUser.Controls.Add(Me.PnlUserBackground)
        Me.PnlUser.Location = New System.Drawing.Point(19, 79)
        Me.PnlUser.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlUser.Name = "PnlUser"
        Me.PnlUser.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlUser.Size = New System.Drawing.Size(175, 26)
        Me.PnlUser.TabIndex = 26
        '
        'PnlUserBackground
        '
        Me.PnlUserBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlUserBackground.Controls.Add(Me.TxbUser)
        Me.PnlUserBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlUserBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlUserBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlUserBackground.Name = "PnlUserBackground"
        Me.PnlUserBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlUserBackground.Size = New System.Drawing.Size(173, 24)
        Me.PnlUserBackground.TabIndex = 1
        '
        'TxbUser
        '
        Me.TxbUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbUser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbUser.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbUser.ForeColor = System.Drawing.Color.White
        Me.TxbUser.Location = New System.Drawing.Point(4, 3)
        Me.TxbUser.Name = "TxbUser"
        Me.TxbUser.Size = New System.Drawing.Size(165, 18)
        Me.TxbUser.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(212, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 14)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Password:"
        '
        'PnlPassword
        '
        Me.PnlPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlPassword.BackColor = System.Drawing.Color.DimGray
        Me.PnlPassword.Controls.Add(Me.PnlPasswordBackground)
        Me.PnlPassword.Location = New System.Drawing.Point(213, 79)
        Me.PnlPassword.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlPassword.Name = "PnlPassword"
        Me.PnlPassword.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPassword.Size = New System.Drawing.Size(175, 26)
        Me.PnlPassword.TabIndex = 28
        '
        'PnlPasswordBackground
        '
        Me.PnlPasswordBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlPasswordBackground.Controls.Add(Me.TxbPassword)
        Me.PnlPasswordBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPasswordBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlPasswordBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlPasswordBackground.Name = "PnlPasswordBackground"
        Me.PnlPasswordBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlPasswordBackground.Size = New System.Drawing.Size(173, 24)
        Me.PnlPasswordBackground.TabIndex = 1
        '
        'TxbPassword
        '
        Me.TxbPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbPassword.ForeColor = System.Drawing.Color.White
        Me.TxbPassword.Location = New System.Drawing.Point(4, 3)
        Me.TxbPassword.Name = "TxbPassword"
        Me.TxbPassword.Size = New System.Drawing.Size(165, 18)
        Me.TxbPassword.TabIndex = 0
        Me.TxbPassword.UseSystemPasswordChar = True
        '
        'PnlRemoteDatabase
        '
        Me.PnlRemoteDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlRemoteDatabase.Controls.Add(Me.CmbServer)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlDatabase)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label4)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label1)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlPassword)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label2)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label3)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlUser)
        Me.PnlRemoteDatabase.Location = New System.Drawing.Point(0, 41)
        Me.PnlRemoteDatabase.Name = "PnlRemoteDatabase"
        Me.PnlRemoteDatabase.Size = New System.Drawing.Size(407, 115)
        Me.PnlRemoteDatabase.TabIndex = 30
        Me.PnlRemoteDatabase.Visible = False
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.LblWait)
        Me.PnlMain.Controls.Add(Me.PnlLastIndex)
        Me.PnlMain.Controls.Add(Me.CmbMaxRecords)
        Me.PnlMain.Controls.Add(Me.Label5)
        Me.PnlMain.Controls.Add(Me.PnlRemoteDatabase)
        Me.PnlMain.Controls.Add(Me.BtnOk)
        Me.PnlMain.Controls.Add(Me.BtnCancel)
        Me.PnlMain.Controls.Add(Me.Label6)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(407, 214)
        Me.PnlMain.TabIndex = 0
        '
        'LblWait
        '
        Me.LblWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWait.Location = New System.Drawing.Point(19, 10)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(369, 27)
        Me.LblWait.TabIndex = 31
        Me.LblWait.Text = "Attendere..."
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlLastIndex
        '
        Me.PnlLastIndex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlLastIndex.BackColor = System.Drawing.Color.DimGray
        Me.PnlLastIndex.Controls.Add(Me.PnlBorderLastIndex)
        Me.PnlLastIndex.Location = New System.Drawing.Point(265, 11)
        Me.PnlLastIndex.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlLastIndex.Name = "PnlLastIndex"
        Me.PnlLastIndex.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlLastIndex.Size = New System.Drawing.Size(123, 26)
        Me.PnlLastIndex.TabIndex = 38
        '
        'PnlBorderLastIndex
        '
        Me.PnlBorderLastIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlBorderLastIndex.Controls.Add(Me.NumLastIndex)
        Me.PnlBorderLastIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBorderLastIndex.Location = New System.Drawing.Point(1, 1)
        Me.PnlBorderLastIndex.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlBorderLastIndex.Name = "PnlBorderLastIndex"
        Me.PnlBorderLastIndex.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlBorderLastIndex.Size = New System.Drawing.Size(121, 24)
        Me.PnlBorderLastIndex.TabIndex = 1
        '
        'NumLastIndex
        '
        Me.NumLastIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.NumLastIndex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumLastIndex.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.NumLastIndex.ForeColor = System.Drawing.Color.White
        Me.NumLastIndex.Location = New System.Drawing.Point(6, 2)
        Me.NumLastIndex.Maximum = New Decimal(New Integer() {2000000000, 0, 0, 0})
        Me.NumLastIndex.Name = "NumLastIndex"
        Me.NumLastIndex.Size = New System.Drawing.Size(114, 21)
        Me.NumLastIndex.TabIndex = 37
        '
        'CmbMaxRecords
        '
        Me.CmbMaxRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbMaxRecords.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaxRecords.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbMaxRecords.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbMaxRecords.ForeColor = System.Drawing.Color.White
        Me.CmbMaxRecords.FormattingEnabled = True
        Me.CmbMaxRecords.Items.AddRange(New Object() {"1000", "10000", "100000", "1000000", "<tutti>"})
        Me.CmbMaxRecords.Location = New System.Drawing.Point(110, 169)
        Me.CmbMaxRecords.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbMaxRecords.MaxDropDownItems = 5
        Me.CmbMaxRecords.Name = "CmbMaxRecords"
        Me.CmbMaxRecords.Size = New System.Drawing.Size(84, 25)
        Me.CmbMaxRecords.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 14)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Max records:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(240, 14)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Indice di partenza importazione dati:"
        '
        'FormInportSettings
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(409, 216)
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInportSettings"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Impostazioni database"
        Me.PnlDatabase.ResumeLayout(False)
        Me.PnlDatabaseBackground.ResumeLayout(False)
        Me.PnlDatabaseBackground.PerformLayout()
        Me.PnlUser.ResumeLayout(False)
        Me.PnlUserBackground.ResumeLayout(False)
        Me.PnlUserBackground.PerformLayout()
        Me.PnlPassword.ResumeLayout(False)
        Me.PnlPasswordBackground.ResumeLayout(False)
        Me.PnlPasswordBackground.PerformLayout()
        Me.PnlRemoteDatabase.ResumeLayout(False)
        Me.PnlRemoteDatabase.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.PnlLastIndex.ResumeLayout(False)
        Me.PnlBorderLastIndex.ResumeLayout(False)
        CType(Me.NumLastIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlDatabase As System.Windows.Forms.Panel
    Friend WithEvents PnlDatabaseBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbDatabase As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents CmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlUser As System.Windows.Forms.Panel
    Friend WithEvents PnlUserBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlPassword As System.Windows.Forms.Panel
    Friend WithEvents PnlPasswordBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbPassword As System.Windows.Forms.TextBox
    Friend WithEvents PnlRemoteDatabase As System.Windows.Forms.Panel
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents LblWait As System.Windows.Forms.Label
    Friend WithEvents CmbMaxRecords As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PnlLastIndex As System.Windows.Forms.Panel
    Friend WithEvents PnlBorderLastIndex As System.Windows.Forms.Panel
    Friend WithEvents NumLastIndex As System.Windows.Forms.NumericUpDown
End Class
