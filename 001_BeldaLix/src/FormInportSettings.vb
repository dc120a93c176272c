Public Class FormInportSettings
    ''' <summary>
    ''' Setting DialogResult before Close lets the caller read OK, while FormClosing still plays the
    ''' slide-back animation before the dialog goes away.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#Region "Velocizzazione opacità"
    ''' <summary>
    ''' Item 4 of CmbMaxRecords is overwritten with the translated "all" entry, so the designer list
    ''' must hold at least five items or this line throws.
    ''' </summary>
    Public Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        My.LanguagesProperties.Languages.DebugTranslate(Me)

        Me.CmbMaxRecords.Items.Item(4) = "<" & tr("tutti") & ">"

        Me.LblWait.Text = tr("Attendere...")
        Me.Label5.Text = tr("Max records:")
        Me.Label4.Text = tr("Password:")
        Me.Label1.Text = tr("Server:")
        Me.Label2.Text = tr("Database:")
        Me.Label3.Text = tr("User:")
        Me.BtnOk.Text = tr("OK")
        Me.BtnCancel.Text = tr("Annulla")

        Me.Label6.Text = tr("Indice di partenza importazione dati:")

    End Sub

    ''' <summary>
    ''' Captured when the form is shown, so FormClosing can slide the window back to the same point.
    ''' </summary>
    Private startLocation As Point

    Private Sub FormInportSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        'Velocizzazione opacità
        startLocation = Me.Location
        Dim span(1) As Double
        ' The target is the centre of the working area shifted 12 pixels down; for example, a
        ' 1920-wide area and a 400-wide form give X = 760.
        Dim endLocationX = ((My.Computer.Screen.WorkingArea.Width / 2) - (Me.Width / 2))
        Dim endLocationY = ((My.Computer.Screen.WorkingArea.Height / 2) - (Me.Height / 2)) + 12
        Dim endLocation As New System.Drawing.Point(CInt(endLocationX), CInt(endLocationY))
        Dim outerDistance As New Size(endLocation.X - startLocation.X, endLocation.Y - startLocation.Y)
        ' Each of the 20 steps moves one twentieth of the distance, summed as Double so rounding
        ' does not pile up across steps.
        span(0) = outerDistance.Width / 20
        span(1) = outerDistance.Height / 20
        Dim endX As Double = Me.Left
        Dim endY As Double = Me.Top
        For i As Integer = 1 To 20
            ' Opacity rises by 0.035 per step, from 0.335 at i=1 to 1.0 at i=20, while the 10 ms
            ' sleeps block the UI thread for about 200 ms.
            Me.Opacity = (1 - 0.3) / 20 * i + 0.3
            endX += span(0)
            endY += span(1)
            Me.Left = CInt(endX)
            Me.Top = CInt(endY)
            Threading.Thread.Sleep(10)
            Me.Refresh()
        Next


        ' Any failure while listing servers is swallowed and leaves the combo empty, so the wait
        ' label still hides and the panel still appears.
        Try
            Me.CmbServer.Items.Clear()
            Dim dbm As New DatabaseManager()
            Dim servers As String() = dbm.SQLServerList()
            For Each serv As String In servers
                Me.CmbServer.Items.Add(serv)
            Next
        Catch : End Try


        Me.LblWait.Visible = False
        Me.PnlRemoteDatabase.Visible = True

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FormInportSettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' The panel is hidden first, so only the empty frame fades and slides back to
        ' startLocation.
        Me.PnlRemoteDatabase.Visible = False


        Dim span(1) As Double
        Dim currentLocation As Point = Me.Location
        Dim outerDistance As New Size(startLocation.X - currentLocation.X, startLocation.Y - currentLocation.Y)
        span(0) = outerDistance.Width / 20
        span(1) = outerDistance.Height / 20
        Dim endX As Double = Me.Left
        Dim endY As Double = Me.Top
        For i As Integer = 1 To 20
            ' Opacity falls from 0.965 to 0.3 at i=20, and the form stays at 0.3 until it really
            ' closes.
            Me.Opacity = (1 - 0.3) / 20 * (20 - i) + 0.3
            endX += span(0)
            endY += span(1)
            Me.Left = CInt(endX)
            Me.Top = CInt(endY)
            Threading.Thread.Sleep(10)
            Me.Refresh()
        Next
    End Sub
#End Region

End Class
