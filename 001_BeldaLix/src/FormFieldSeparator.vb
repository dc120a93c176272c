''' <summary>
''' Dialog that shows a field separator name in a label: the change button reveals the combo box,
''' picking an entry copies its translated text into the label and hides the combo again, and OK
''' only closes the form.
''' </summary>
Public Class FormFieldSeparator

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        My.Languages.DebugTranslate(Me)

        ' Items are replaced by index, so the designer list must already hold at least three
        ' entries.
        Me.CmbSeparator.Items(0) = tr("Virgola")
        Me.CmbSeparator.Items(1) = tr("Tabulazione")
        Me.CmbSeparator.Items(2) = tr("Punto e virgola")

        Me.LblTitle.Text = tr("Separatore di campo:")
        Me.BtnChange.Text = tr("Cambia...")
        Me.BtnOk.Text = tr("OK")

    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub

    Private Sub BtnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnChange.Click
        Me.CmbSeparator.Visible = True
    End Sub

    Private Sub CmbSeparator_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbSeparator.SelectedIndexChanged
        ' An index of -1 means nothing is selected, so the label is kept but the combo still
        ' hides.
        If Me.CmbSeparator.SelectedIndex >= 0 Then
            Me.LblSeparator.Text = Me.CmbSeparator.SelectedItem.ToString
        End If
        Me.CmbSeparator.Visible = False
    End Sub
End Class
