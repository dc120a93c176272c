' Dialog for database connection settings that returns OK or Cancel through DialogResult. The
' constructor sets translated captions via tr. When shown, the form slides in 20 steps from where
' it opened to the centre of the screen working area while fading in, then fills the server list
' from DatabaseManager. On closing, it slides back to the saved startLocation while fading out.
' The remote database panel is shown only while the checkbox is ticked.
Imports System.Threading

Public Class FormDBSettings

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla Progettazione Windows Form.
        InitializeComponent()

        My.LanguagesProperties.Languages.DebugTranslate(Me)
        Me.Text = tr("Impostazioni database")
        ' Overwrites the fifth entry, so the designer must give the combo at least five items.
        CmbMaxRecords.Items(4) = "<" & tr("tutti") & ">"
        Label5.Text = tr("Max records:")
        LblWait.Text = tr("Attendere...")
        Label4.Text = tr("Password:")
        Label1.Text = tr("Server:")
        Label2.Text = tr("Database:")
        Label3.Text = tr("User:")
        BtnOk.Text = tr("OK")
        BtnCancel.Text = tr("Annulla")
        ChbRemoteDatabase.Text = tr("Utilizza database Microsoft SQL Server condiviso")

    End Sub

    ''' <summary>
    ''' Written in Shown and read in FormClosing, so the closing animation returns the form to where
    ''' it first appeared.
    ''' </summary>
    Dim startLocation As Point

    Private Sub FormDBSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        PnlRemoteDatabase.Visible = False

        startLocation = Me.Location

        Dim moveFormAnimation(1) As Double
        ' For a 1920x1040 working area and a 400x300 form, the target is (760, 370).
        Dim finalLocation As Point = New Point(CInt(My.Computer.Screen.WorkingArea.Width / 2 - Me.Width / 2), CInt(My.Computer.Screen.WorkingArea.Height / 2 - Me.Height / 2))
        Dim distance As Size = New Size(finalLocation.X - Me.Location.X, finalLocation.Y - Me.Location.Y)
        ' Per-step offsets are kept as Double so fractional moves add up; a 130-pixel distance
        ' gives 6.5 per step.
        moveFormAnimation(0) = distance.Width / 20
        moveFormAnimation(1) = distance.Height / 20

        Dim startX As Double = Me.Left
        Dim startY As Double = Me.Top
        For i = 1 To 20
            ' Opacity rises from 0.335 at i=1 to exactly 1.0 at i=20.
            Me.Opacity = 0.7 / 20 * i + 0.3
            startX += moveFormAnimation(0)
            startY += moveFormAnimation(1)
            Me.Left = startX
            Me.Top = startY
            ' The loop blocks the UI thread for about 200 ms, so Refresh is needed to repaint each
            ' step.
            Thread.Sleep(10)
            Me.Refresh()
        Next

        If ChbRemoteDatabase.Checked Then
            PnlRemoteDatabase.Visible = True
        End If

        ' Any failure while listing servers is swallowed, leaving the combo empty or partly
        ' filled.
        Try
            CmbServer.Items.Clear()
            Dim dbm As DatabaseManager = New DatabaseManager()
            For Each sqlSrv In dbm.SQLServerList()
                CmbServer.Items.Add(sqlSrv)
            Next
        Catch
        End Try

        LblWait.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChbRemoteDatabase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbRemoteDatabase.CheckedChanged
        If ChbRemoteDatabase.Checked Then
            PnlRemoteDatabase.Visible = True
        Else
            PnlRemoteDatabase.Visible = False
        End If
    End Sub

    Private Sub FormDBSettings_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PnlRemoteDatabase.Visible = False

        Dim moveFormAnimation(1) As Double
        Dim distance As Size = New Size(startLocation.X - Me.Location.X, startLocation.Y - Me.Location.Y)
        moveFormAnimation(0) = distance.Width / 20
        moveFormAnimation(1) = distance.Height / 20

        Dim startX As Double = Me.Left
        Dim startY As Double = Me.Top
        For i = 1 To 20
            ' Opacity falls from 0.965 at i=1 to 0.3 at i=20, just before the form closes.
            Me.Opacity = 0.7 / 20 * (20 - i) + 0.3
            startX += moveFormAnimation(0)
            startY += moveFormAnimation(1)
            Me.Left = startX
            Me.Top = startY
            Thread.Sleep(10)
            Me.Refresh()
        Next
    End Sub

End Class
