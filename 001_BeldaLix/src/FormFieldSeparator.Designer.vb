<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFieldSeparator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFieldSeparator))
        Me.BtnOk = New System.Windows.Forms.Button
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblSeparator = New System.Windows.Forms.Label
        Me.BtnChange = New System.Windows.Forms.Button
        Me.CmbSeparator = New System.Windows.Forms.ComboBox
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        resources.ApplyResources(Me.BtnOk, "BtnOk")
        Me.BtnOk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.SlateGray
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        resources.ApplyResources(Me.LblTitle, "LblTitle")
        Me.LblTitle.AutoEllipsis = True
        Me.LblTitle.Name = "LblTitle"
        '
        'LblSeparator
        '
        resources.ApplyResources(Me.LblSeparator, "LblSeparator")
        Me.LblSeparator.AutoEllipsis = True
        Me.LblSeparator.Name = "LblSeparator"
        '
        'BtnChange
        '
        resources.ApplyResources(Me.BtnChange, "BtnChange")
        Me.BtnChange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnChange.FlatAppearance.BorderColor = System.Drawing.Color.SlateGray
        Me.BtnChange.Name = "BtnChange"
        Me.BtnChange.UseVisualStyleBackColor = False
        '
        'CmbSeparator
        '
        resources.ApplyResources(Me.CmbSeparator, "CmbSeparator")
        Me.CmbSeparator.BackColor = System.Drawing.Color.Silver
        Me.CmbSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeparator.ForeColor = System.Drawing.Color.White
        Me.CmbSeparator.FormattingEnabled = True
        Me.CmbSeparator.Items.AddRange(New Object() {resources.GetString("CmbSeparator.Items"), resources.GetString("CmbSeparator.Items1"), resources.GetString("CmbSeparator.Items2")})
        Me.CmbSeparator.Name = "CmbSeparator"
        '
        'PnlMain
        '
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.BtnChange)
        Me.PnlMain.Controls.Add(Me.LblTitle)
        Me.PnlMain.Controls.Add(Me.CmbSeparator)
        Me.PnlMain.Controls.Add(Me.BtnOk)
        Me.PnlMain.Controls.Add(Me.LblSeparator)
        Me.PnlMain.Name = "PnlMain"
        '
        'FormFieldSeparator
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DimGray
        Me.CancelButton = Me.BtnOk
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.ForeColor = System.Drawing.Color.SlateGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFieldSeparator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.PnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblSeparator As System.Windows.Forms.Label
    Friend WithEvents BtnChange As System.Windows.Forms.Button
    Friend WithEvents CmbSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
End Class
