''' <summary>
''' Dialog for viewing and editing the fields of one weighing record. The caller sets
''' TransactionDateTime, and optionally ClosePosition, before showing it. On Shown the form fades in
''' while sliding to the centre of FormMain. On closing it fades out toward ClosePosition, or back
''' to its start point unless OK was pressed. Date and time are edited separately through a calendar
''' dialog and an inline picker. When LblWeight's text contains "LORDO", tare and weight are kept
''' mutually bounded so tare never exceeds weight.
''' </summary>
Public Class FormTransaction

    ''' <summary>
    ''' Location captured in Form_Shown before the slide-in, used as the return point when the
    ''' dialog is dismissed without OK.
    ''' </summary>
    Private startLocation As System.Drawing.Point

    Private endPosition As System.Drawing.Point
    ''' <summary>
    ''' Target of the closing slide; if never set it stays at (0,0), so an OK close glides toward
    ''' the screen origin.
    ''' </summary>
    Public Property ClosePosition As System.Drawing.Point
        Get
            Return endPosition
        End Get
        Set(value As System.Drawing.Point)
            endPosition = value
        End Set
    End Property

    Private myDateTime As DateTime
    ''' <summary>
    ''' Must be assigned before the form loads, because Form_Load renders the labels from it.
    ''' </summary>
    Public Property TransactionDateTime As DateTime
        Get
            Return myDateTime
        End Get
        Set(value As DateTime)
            myDateTime = value
        End Set
    End Property

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close other than OK, including the window's close box, sends the form back where it
        ' came from.
        If DialogResult <> Windows.Forms.DialogResult.OK Then
            'nothing selected
            endPosition = startLocation
        End If

        PnlControls.Visible = False

        Dim steps(1) As Double
        ' Each of the 20 steps covers a twentieth of the distance, e.g. from X=100 to X=500 a step
        ' is 20.0.
        steps(0) = (endPosition.X - Me.Location.X) / 20
        steps(1) = (endPosition.Y - Me.Location.Y) / 20

        ' Position is accumulated in Doubles and converted to whole pixels each step, so
        ' fractional steps don't lose distance to rounding.
        Dim lefts As Double = Me.Left
        Dim tops As Double = Me.Top

        For i As Integer = 1 To 20
            ' Fades from 0.965 at i=1 down to 0.3 at i=20; the form never becomes fully
            ' transparent before closing.
            Me.Opacity = (1 - 0.3) / 20 * (20 - i) + 0.3

            lefts += steps(0)
            tops += steps(1)

            Me.Left = lefts
            Me.Top = tops

            ' Sleeping blocks the UI thread, so Refresh is needed to paint each frame; the
            ' animation takes about 200 ms.
            System.Threading.Thread.Sleep(10)
            Me.Refresh()
        Next
    End Sub

    Public Sub New()

        InitializeComponent()
        My.LanguagesProperties.Languages.DebugTranslate(Me)

        Label1.Text = tr("Numero pezzi:")
        Label9.Text = tr("Ora pesata:")
        LblWeight.Text = tr("Netto (kg):")
        Label6.Text = tr("Tara (kg):")
        Label2.Text = tr("Server:")
        Label5.Text = tr("Dispositivo:")
        Label4.Text = tr("Data pesata:")
        Label3.Text = tr("No. Pesata:")

        BtnCancel.Text = tr("Annulla")
        BtnOk.Text = tr("OK")

        ToolTip1.SetToolTip(LblTime, tr("Seleziona ora pesata..."))
        ToolTip1.SetToolTip(LblDate, tr("Seleziona data pesata..."))

        LblDescrLength.Text = tr("Lunghezza") & " (" & UM(My.GlobalSettings.UMVOL) & "):"
        LblDescrWidth.Text = tr("Larghezza") & " (" & UM(My.GlobalSettings.UMVOL) & "):"
        LblDescrHeight.Text = tr("Altezza") & " (" & UM(My.GlobalSettings.UMVOL) & "):"


    End Sub

    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Starts invisible so nothing shows at the initial spot before the fade-in in Form_Shown.
        Me.Opacity = 0
        LblTitle.Text = Me.Text

        LblDate.Text = myDateTime.ToLongDateString()
        LblTime.Text = myDateTime.ToLongTimeString()

        DateTimePicker1.Visible = False
    End Sub

    Private Sub Form_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        PnlControls.Visible = False

        ' Recorded before any movement so a cancelled close can return exactly here.
        startLocation = Me.Location

        Dim steps(1) As Double
        ' Top-left that centres this form over FormMain.
        Dim midPoint = New Point((FormMain.Location.X + (FormMain.Width / 2)) - (Me.Width / 2), (FormMain.Location.Y + (FormMain.Height / 2)) - (Me.Height / 2))

        steps(0) = (midPoint.X - Me.Location.X) / 20
        steps(1) = (midPoint.Y - Me.Location.Y) / 20

        Dim lefts As Double = Me.Left
        Dim tops As Double = Me.Top

        For i As Integer = 1 To 20
            ' Rises from 0.335 at i=1 to 1.0 at i=20.
            Me.Opacity = (1 - 0.3) / 20 * i + 0.3

            lefts += steps(0)
            tops += steps(1)

            Me.Left = lefts
            Me.Top = tops

            System.Threading.Thread.Sleep(10)
            Me.Refresh()
        Next

        PnlControls.Visible = True

        ' Applies the same clamping the handlers do, e.g. weight 50 and tare 60 become tare 50
        ' (max 50) and weight minimum 50.
        If LblWeight.Text.ToUpper().Contains("LORDO") Then
            If NumTare.Value > NumWeight.Value Then
                NumTare.Value = NumWeight.Value
            End If
            NumTare.Maximum = NumWeight.Value

            If NumWeight.Value < NumTare.Value Then
                NumWeight.Value = NumTare.Value
            End If
            NumWeight.Minimum = NumTare.Value
        End If

        ' Handlers are attached only after the initial clamping, so it doesn't fire them.
        AddHandler NumTare.ValueChanged, AddressOf NumTare_ValueChanged
        AddHandler NumWeight.ValueChanged, AddressOf NumWeight_ValueChanged

        NumWidth.DecimalPlaces = _
            My.GlobalSettings.UMVOL
        NumLength.DecimalPlaces = _
            My.GlobalSettings.UMVOL
        NumHeight.DecimalPlaces = _
            My.GlobalSettings.UMVOL

    End Sub

    Private Sub LblDate_Click(sender As System.Object, e As System.EventArgs) Handles LblDate.Click

        Dim frm As New FormDate()
        frm.Calendar.SetDate(myDateTime.Date)

        ' PointToClient of the screen origin gives the label's negated screen offset, so this
        ' places the calendar centred under the label, 5 px below it.
        frm.Location = New System.Drawing.Point(Screen.FromControl(Me).Bounds.Left - LblDate.PointToClient(Screen.FromControl(Me).Bounds.Location).X + CInt(LblDate.Width / 2) - CInt(frm.Width / 2), _
                                                Screen.FromControl(Me).Bounds.Top - LblDate.PointToClient(Screen.FromControl(Me).Bounds.Location).Y + LblDate.Height + 5)
        frm.ShowDialog()

        ' Only the day is taken from the calendar; the time of day is kept. It is applied however
        ' the calendar dialog was closed.
        myDateTime = New DateTime(frm.Calendar.SelectionStart.Year, frm.Calendar.SelectionStart.Month, frm.Calendar.SelectionStart.Day, myDateTime.Hour, myDateTime.Minute, myDateTime.Second)
        frm.Dispose()

        LblDate.Text = myDateTime.ToLongDateString()

    End Sub

    Private Sub LblTime_Click(sender As System.Object, e As System.EventArgs) Handles LblTime.Click
        DateTimePicker1.Value = myDateTime
        DateTimePicker1.Visible = True
        DateTimePicker1.Focus()
        DateTimePicker1.Select()
    End Sub

    Private Sub DateTimePicker1_LostFocus(sender As Object, e As System.EventArgs) Handles DateTimePicker1.LostFocus
        ' Mirror of the date dialog: keeps the date and replaces only hour, minute and second.
        myDateTime = New DateTime(myDateTime.Year, myDateTime.Month, myDateTime.Day, DateTimePicker1.Value.Hour, DateTimePicker1.Value.Minute, DateTimePicker1.Value.Second)

        LblTime.Text = myDateTime.ToLongTimeString()

        DateTimePicker1.Visible = False
    End Sub

    Private Sub NumWeight_ValueChanged(sender As Object, e As EventArgs)
        If LblWeight.Text.ToUpper().Contains("LORDO") Then
            If NumTare.Value > NumWeight.Value Then
                ' Changing tare here raises NumTare_ValueChanged, which then raises the weight
                ' minimum to match.
                NumTare.Value = NumWeight.Value
            End If
            NumTare.Maximum = NumWeight.Value
        End If
    End Sub

    Private Sub NumTare_ValueChanged(sender As Object, e As EventArgs)
        If LblWeight.Text.ToUpper().Contains("LORDO") Then

            If NumWeight.Value < NumTare.Value Then
                NumWeight.Value = NumTare.Value
            End If
            ' Together with NumTare.Maximum this keeps tare ≤ weight in either edit direction.
            NumWeight.Minimum = NumTare.Value

        End If
    End Sub

End Class
