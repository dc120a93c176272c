<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormScreenshots
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormScreenshots))
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlTitle = New System.Windows.Forms.Panel()
        Me.TitleBar = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.PnlImage = New System.Windows.Forms.Panel()
        Me.LblImageTitle = New System.Windows.Forms.Label()
        Me.TlpImage = New System.Windows.Forms.TableLayoutPanel()
        Me.LblImageData = New System.Windows.Forms.Label()
        Me.BtnImageExit = New System.Windows.Forms.Button()
        Me.TlpMain.SuspendLayout()
        Me.PnlTitle.SuspendLayout()
        Me.PnlImage.SuspendLayout()
        Me.TlpImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.PnlTitle, 0, 0)
        Me.TlpMain.Controls.Add(Me.PnlImage, 0, 1)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(1, 1)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.RowCount = 2
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Size = New System.Drawing.Size(798, 548)
        Me.TlpMain.TabIndex = 20
        '
        'PnlTitle
        '
        Me.PnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlTitle.Controls.Add(Me.TitleBar)
        Me.PnlTitle.Controls.Add(Me.BtnClose)
        Me.PnlTitle.Controls.Add(Me.BtnPrint)
        Me.PnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTitle.ForeColor = System.Drawing.Color.White
        Me.PnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.PnlTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlTitle.Name = "PnlTitle"
        Me.PnlTitle.Size = New System.Drawing.Size(798, 31)
        Me.PnlTitle.TabIndex = 14
        '
        'TitleBar
        '
        Me.TitleBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleBar.AutoEllipsis = True
        Me.TitleBar.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TitleBar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TitleBar.Location = New System.Drawing.Point(8, 1)
        Me.TitleBar.Name = "TitleBar"
        Me.TitleBar.Size = New System.Drawing.Size(675, 29)
        Me.TitleBar.TabIndex = 6
        Me.TitleBar.Text = "Nome del Form"
        Me.TitleBar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Webdings", 11.25!)
        Me.BtnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnClose.Location = New System.Drawing.Point(767, 0)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(31, 31)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = "r"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.BackgroundImage = Global.BeldaLix.My.Resources.Resources.BtnPrint_Dark
        Me.BtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnPrint.FlatAppearance.BorderSize = 0
        Me.BtnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrint.Location = New System.Drawing.Point(732, 0)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(31, 31)
        Me.BtnPrint.TabIndex = 4
        Me.BtnPrint.TabStop = False
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'PnlImage
        '
        Me.PnlImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.PnlImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlImage.Controls.Add(Me.TlpImage)
        Me.PnlImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlImage.Location = New System.Drawing.Point(0, 31)
        Me.PnlImage.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlImage.Name = "PnlImage"
        Me.PnlImage.Size = New System.Drawing.Size(798, 517)
        Me.PnlImage.TabIndex = 15
        '
        'LblImageTitle
        '
        Me.LblImageTitle.AutoSize = True
        Me.LblImageTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblImageTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImageTitle.ForeColor = System.Drawing.Color.White
        Me.LblImageTitle.Location = New System.Drawing.Point(10, 87)
        Me.LblImageTitle.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.LblImageTitle.Name = "LblImageTitle"
        Me.LblImageTitle.Size = New System.Drawing.Size(95, 247)
        Me.LblImageTitle.TabIndex = 20
        Me.LblImageTitle.Text = "No." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data/Ora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ne" &
    "tto (kg)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tara (kg)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Codice 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disposit" &
    "ivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Server"
        '
        'TlpImage
        '
        Me.TlpImage.AutoSize = True
        Me.TlpImage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TlpImage.BackColor = System.Drawing.Color.Transparent
        Me.TlpImage.BackgroundImage = CType(resources.GetObject("TlpImage.BackgroundImage"), System.Drawing.Image)
        Me.TlpImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TlpImage.ColumnCount = 2
        Me.TlpImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpImage.Controls.Add(Me.BtnImageExit, 0, 0)
        Me.TlpImage.Controls.Add(Me.LblImageData, 1, 1)
        Me.TlpImage.Controls.Add(Me.LblImageTitle, 0, 1)
        Me.TlpImage.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpImage.Location = New System.Drawing.Point(0, 0)
        Me.TlpImage.Name = "TlpImage"
        Me.TlpImage.RowCount = 2
        Me.TlpImage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TlpImage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.0!))
        Me.TlpImage.Size = New System.Drawing.Size(280, 517)
        Me.TlpImage.TabIndex = 23
        '
        'LblImageData
        '
        Me.LblImageData.AutoSize = True
        Me.LblImageData.BackColor = System.Drawing.Color.Transparent
        Me.LblImageData.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImageData.ForeColor = System.Drawing.Color.White
        Me.LblImageData.Location = New System.Drawing.Point(111, 87)
        Me.LblImageData.Margin = New System.Windows.Forms.Padding(3, 10, 10, 0)
        Me.LblImageData.Name = "LblImageData"
        Me.LblImageData.Size = New System.Drawing.Size(159, 247)
        Me.LblImageData.TabIndex = 24
        Me.LblImageData.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10/12/2024 15:30:27" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "15,070" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0,000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "ABC123" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bilancia 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DEVELOP"
        '
        'BtnImageExit
        '
        Me.BtnImageExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnImageExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnImageExit.BackgroundImage = CType(resources.GetObject("BtnImageExit.BackgroundImage"), System.Drawing.Image)
        Me.BtnImageExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnImageExit.FlatAppearance.BorderSize = 0
        Me.BtnImageExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnImageExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnImageExit.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnImageExit.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnImageExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnImageExit.Location = New System.Drawing.Point(10, 31)
        Me.BtnImageExit.Margin = New System.Windows.Forms.Padding(10)
        Me.BtnImageExit.Name = "BtnImageExit"
        Me.BtnImageExit.Size = New System.Drawing.Size(36, 36)
        Me.BtnImageExit.TabIndex = 24
        Me.BtnImageExit.UseVisualStyleBackColor = False
        '
        'FormScreenshots
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.TlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormScreenshots"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Screenshots"
        Me.TlpMain.ResumeLayout(False)
        Me.PnlTitle.ResumeLayout(False)
        Me.PnlImage.ResumeLayout(False)
        Me.PnlImage.PerformLayout()
        Me.TlpImage.ResumeLayout(False)
        Me.TlpImage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents PnlTitle As Panel
    Friend WithEvents TitleBar As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents BtnPrint As Button
    Friend WithEvents PnlImage As Panel
    Friend WithEvents LblImageTitle As Label
    Friend WithEvents TlpImage As TableLayoutPanel
    Friend WithEvents LblImageData As Label
    Friend WithEvents BtnImageExit As Button
End Class
