''' <summary>
''' A dialog that fades in when shown and fades out when closing, stepping Opacity by 0.05 with a
''' repaint per step, so each fade runs about twenty synchronous steps on the UI thread. The time
''' layout stays hidden until the fade-in ends and is hidden again before the fade-out. OK returns
''' DialogResult.OK, and Escape in the DateTime control returns Cancel. The OK button grows while
''' hovered and shrinks back on leave or press.
''' </summary>
Public Class FormTime

#Region " Events "

    Private Sub FormTime_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Opacity = 0
        Me.BackColor = FormMain.BackColor
        ' Areas painted in the back color copied from FormMain become see-through.
        Me.TransparencyKey = Me.BackColor

        Me.TlpTime.Visible = False
    End Sub

    Private Sub FormTime_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        'End of animation
        Do Until Me.Opacity >= 1
            Me.Opacity += 0.05
            Me.Refresh()
        Loop

        Me.TlpTime.Visible = True
        Me.DateTime.Focus()
    End Sub

    ''' <summary>
    ''' Fading here blocks the close until opacity reaches zero.
    ''' </summary>
    Private Sub FormTime_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.TlpTime.Visible = False

        'End of animation
        Do Until Me.Opacity <= 0
            Me.Opacity -= 0.05
            Me.Refresh()
        Loop

    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Btn_MouseEnter(sender As Object, e As System.EventArgs) Handles BtnOk.MouseEnter
        'End of animation
        Dim ButtonWorking = CType(sender, Button)
        ' Grows one pixel per step in both dimensions; from the 28-pixel rest height this takes
        ' four steps, so the width also grows by four.
        Do Until ButtonWorking.Height >= 32
            ButtonWorking.Height += 1
            ButtonWorking.Width += 1
            ButtonWorking.Refresh()
        Loop

    End Sub

    Private Sub Btn_MouseLeave(sender As Object, e As System.EventArgs) Handles BtnOk.MouseLeave

        'End of animation
        Dim ButtonWorking = CType(sender, Button)
        Do Until ButtonWorking.Height <= 28
            ButtonWorking.Height -= 1
            ButtonWorking.Width -= 1
            ButtonWorking.Refresh()
        Loop

    End Sub

    Private Sub Btn_MouseDown(sender As Object, e As System.EventArgs) Handles BtnOk.MouseDown

        'End of animation
        Dim ButtonWorking = CType(sender, Button)
        ' Pressing shrinks the button back to the 28-pixel rest height.
        Do Until ButtonWorking.Height <= 28
            ButtonWorking.Height -= 1
            ButtonWorking.Width -= 1
            ButtonWorking.Refresh()
        Loop

    End Sub

    ''' <summary>
    ''' Handles keys in the DateTime control, which gets focus after the fade-in.
    ''' </summary>
    Private Sub FormTime_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateTime.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

#End Region

End Class
