<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSplash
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
    Friend WithEvents PnlLogoIxdezo As System.Windows.Forms.Panel
    Friend WithEvents PnlLogoCustomer As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSplash))
        Me.PnlLogoIxdezo = New System.Windows.Forms.Panel()
        Me.PnlLogoCustomer = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'PnlLogoIxdezo
        '
        Me.PnlLogoIxdezo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlLogoIxdezo.BackgroundImage = CType(resources.GetObject("PnlLogoIxdezo.BackgroundImage"), System.Drawing.Image)
        Me.PnlLogoIxdezo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PnlLogoIxdezo.Location = New System.Drawing.Point(1, 1)
        Me.PnlLogoIxdezo.Margin = New System.Windows.Forms.Padding(1)
        Me.PnlLogoIxdezo.Name = "PnlLogoIxdezo"
        Me.PnlLogoIxdezo.Size = New System.Drawing.Size(274, 98)
        Me.PnlLogoIxdezo.TabIndex = 0
        '
        'PnlLogoCustomer
        '
        Me.PnlLogoCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlLogoCustomer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlLogoCustomer.Location = New System.Drawing.Point(1, 99)
        Me.PnlLogoCustomer.Margin = New System.Windows.Forms.Padding(1)
        Me.PnlLogoCustomer.Name = "PnlLogoCustomer"
        Me.PnlLogoCustomer.Size = New System.Drawing.Size(274, 98)
        Me.PnlLogoCustomer.TabIndex = 1
        '
        'FormSplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(276, 198)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlLogoCustomer)
        Me.Controls.Add(Me.PnlLogoIxdezo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSplash"
        Me.Padding = New System.Windows.Forms.Padding(1, 1, 0, 0)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
