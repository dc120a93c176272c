<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDate))
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpDate = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.Calendar = New System.Windows.Forms.MonthCalendar()
        Me.TlpMain.SuspendLayout()
        Me.PnlBorder.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpDate.SuspendLayout()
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
        Me.TlpMain.Size = New System.Drawing.Size(290, 211)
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
        Me.PnlTop.Size = New System.Drawing.Size(230, 13)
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
        Me.PnlBorder.Size = New System.Drawing.Size(290, 198)
        Me.PnlBorder.TabIndex = 3
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.Controls.Add(Me.TlpDate)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(6, 6)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlMain.Size = New System.Drawing.Size(278, 186)
        Me.PnlMain.TabIndex = 0
        '
        'TlpDate
        '
        Me.TlpDate.ColumnCount = 2
        Me.TlpDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDate.Controls.Add(Me.BtnOk, 1, 0)
        Me.TlpDate.Controls.Add(Me.Calendar, 0, 0)
        Me.TlpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpDate.Location = New System.Drawing.Point(1, 1)
        Me.TlpDate.Name = "TlpDate"
        Me.TlpDate.RowCount = 1
        Me.TlpDate.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDate.Size = New System.Drawing.Size(276, 184)
        Me.TlpDate.TabIndex = 0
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
        Me.BtnOk.Location = New System.Drawing.Point(243, 78)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(28, 28)
        Me.BtnOk.TabIndex = 32
        Me.BtnOk.Text = "✔"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'Calendar
        '
        Me.Calendar.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Calendar.Location = New System.Drawing.Point(5, 5)
        Me.Calendar.Margin = New System.Windows.Forms.Padding(5, 5, 1, 5)
        Me.Calendar.MaxSelectionCount = 1
        Me.Calendar.Name = "Calendar"
        Me.Calendar.ShowTodayCircle = False
        Me.Calendar.TabIndex = 31
        '
        'FormDate
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(290, 211)
        Me.Controls.Add(Me.TlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Date"
        Me.TlpMain.ResumeLayout(False)
        Me.PnlBorder.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.TlpDate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlBorder As System.Windows.Forms.Panel
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents Calendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents TlpDate As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
