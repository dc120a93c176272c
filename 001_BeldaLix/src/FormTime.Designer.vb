<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTime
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTime))
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpTime = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.DateTime = New System.Windows.Forms.DateTimePicker()
        Me.TlpMain.SuspendLayout()
        Me.PnlBorder.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpTime.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.PnlTop, 0, 0)
        Me.TlpMain.Controls.Add(Me.PnlBorder, 0, 1)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(0, 0)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.RowCount = 2
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Size = New System.Drawing.Size(167, 66)
        Me.TlpMain.TabIndex = 1
        '
        'PnlTop
        '
        Me.PnlTop.BackgroundImage = CType(resources.GetObject("PnlTop.BackgroundImage"), System.Drawing.Image)
        Me.PnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlTop.Margin = New System.Windows.Forms.Padding(0, 0, 60, 0)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(107, 13)
        Me.PnlTop.TabIndex = 2
        '
        'PnlBorder
        '
        Me.PnlBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.PnlBorder.Controls.Add(Me.PnlMain)
        Me.PnlBorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBorder.Location = New System.Drawing.Point(0, 13)
        Me.PnlBorder.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlBorder.Name = "PnlBorder"
        Me.PnlBorder.Padding = New System.Windows.Forms.Padding(6)
        Me.PnlBorder.Size = New System.Drawing.Size(167, 53)
        Me.PnlBorder.TabIndex = 3
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.Controls.Add(Me.TlpTime)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(6, 6)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlMain.Size = New System.Drawing.Size(155, 41)
        Me.PnlMain.TabIndex = 0
        '
        'TlpTime
        '
        Me.TlpTime.ColumnCount = 2
        Me.TlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTime.Controls.Add(Me.BtnOk, 1, 0)
        Me.TlpTime.Controls.Add(Me.DateTime, 0, 0)
        Me.TlpTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTime.Location = New System.Drawing.Point(1, 1)
        Me.TlpTime.Name = "TlpTime"
        Me.TlpTime.RowCount = 1
        Me.TlpTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTime.Size = New System.Drawing.Size(153, 39)
        Me.TlpTime.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOk.BackgroundImage = CType(resources.GetObject("BtnOk.BackgroundImage"), System.Drawing.Image)
        Me.BtnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnOk.Location = New System.Drawing.Point(120, 5)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(28, 28)
        Me.BtnOk.TabIndex = 32
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'DateTime
        '
        Me.DateTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DateTime.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.DateTime.CalendarTitleForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DateTime.CustomFormat = "HH:mm"
        Me.DateTime.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTime.Location = New System.Drawing.Point(5, 5)
        Me.DateTime.Margin = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.DateTime.Name = "DateTime"
        Me.DateTime.ShowUpDown = True
        Me.DateTime.Size = New System.Drawing.Size(110, 29)
        Me.DateTime.TabIndex = 31
        '
        'FormTime
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(167, 66)
        Me.Controls.Add(Me.TlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTime"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Time"
        Me.TlpMain.ResumeLayout(False)
        Me.PnlBorder.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.TlpTime.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlBorder As System.Windows.Forms.Panel
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents DateTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents TlpTime As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
