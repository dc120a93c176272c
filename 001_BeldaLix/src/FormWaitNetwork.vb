''' <summary>
''' Dialog shown while the network is down: the constructor sets its caption, link and message
''' through tr, Load starts TimerScanNetwork, and each tick closes the form once
''' My.Computer.Network.IsAvailable is true. The close link ends it early, and both paths set
''' DialogResult to Cancel, so the result does not tell them apart.
''' </summary>
Public Class FormWaitNetwork

    Sub New()
        MyBase.New()
        InitializeComponent()

        My.LanguagesProperties.Languages.DebugTranslate(Me)

        Text = tr("Rete non disponibile")
        LinkLabel1.Text = tr("Chiudi")
        LblMessage.Text = tr("Attendere...") & vbCrLf & tr("Rete momentaneamente non disponibile...")
    End Sub

    Private Sub FormWaitNetwork_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TimerScanNetwork.Start()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub TimerScanNetwork_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScanNetwork.Tick
        If My.Computer.Network.IsAvailable Then
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()
        End If
    End Sub

End Class
