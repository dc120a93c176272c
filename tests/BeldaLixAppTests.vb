Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BeldaLix
Imports Microsoft.VisualBasic.Devices
Imports Xunit

''' <summary>
''' The client's application events (My/MyApplication.vb): the network-loss notice and the
''' unhandled-error log and message. Mono's Microsoft.VisualBasic never raises
''' NetworkAvailabilityChanged, so the tests call the program's handlers as its Handles clauses do.
''' </summary>
Public Class BeldaLixAppTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the languages are set up before every one.
    ''' </summary>
    Public Sub New()
        BeldaLix.My.Languages.Initialize()
    End Sub

    Private Shared Sub Raise(handler As String, e As EventArgs)
        Dim app = BeldaLix.My.MyProject.Application
        ' The handlers are non-public instance methods of the application object. Reflection finds
        ' them by name and calls them with the (sender, e) pair that the Handles clauses pass.
        app.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, {app, e})
    End Sub

    Private Shared Function WaitForm() As FormWaitNetwork
        ' Gives Nothing when no FormWaitNetwork is open, and the tests read that as the notice
        ' being closed.
        Return Application.OpenForms.OfType(Of FormWaitNetwork)().FirstOrDefault()
    End Function

    <Fact>
    Public Sub NetworkLost_ShowsFormWaitNetworkOnlyWithTheSharedDatabase_AndItClosesWhenTheNetworkIsBack()
        BeldaLix.My.GlobalSettings.RemoteDatabaseEnabled = False
        ' With the shared database off, losing the network must open no notice.
        Raise("MyApplication_NetworkAvailabilityChanged", New NetworkAvailableEventArgs(False))
        Assert.Null(WaitForm())

        BeldaLix.My.GlobalSettings.RemoteDatabaseEnabled = True
        Try
            ' A network that comes back opens nothing either; only a loss with the shared database
            ' on does.
            Raise("MyApplication_NetworkAvailabilityChanged", New NetworkAvailableEventArgs(True))
            Assert.Null(WaitForm())
            Raise("MyApplication_NetworkAvailabilityChanged", New NetworkAvailableEventArgs(False))
            Dim notice = WaitForm()
            Assert.NotNull(notice)
            Assert.True(notice.Visible AndAlso notice.TopMost)
            ' Its timer checks My.Computer.Network.IsAvailable each second (always True under Mono).
            Assert.True(New Network().IsAvailable)
            ' Waits up to 10 seconds and pumps messages so the form's timer can tick and close it.
            ' The assert after the loop fails if the form is still open.
            Dim deadline As Date = Now.AddSeconds(10)
            Do While WaitForm() IsNot Nothing AndAlso Now < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.Null(WaitForm())
        Finally
            ' This is in Finally so that later tests start with the shared database off even when
            ' an assert fails.
            BeldaLix.My.GlobalSettings.RemoteDatabaseEnabled = False
        End Try
    End Sub

    <Fact>
    Public Sub UnhandledException_IsLoggedBesideTheExe_ThenAMessage_AndTheApplicationExits()
        Dim info = BeldaLix.My.MyProject.Application.Info
        Dim log As String = Path.Combine(info.DirectoryPath, info.AssemblyName & ".log")
        ' The log is deleted first so that only this run's entry can satisfy the final assert.
        File.Delete(log)
        Dim message As String = Nothing
        ' The message box is modal and blocks Raise until it closes. A WinForms timer still ticks
        ' inside the box's message loop, so it finds the visible box by its type name, keeps its
        ' Text and closes it with OK.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim box = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                If box Is Nothing Then Return
                timer.Stop()
                message = box.Text
                box.DialogResult = DialogResult.OK
            End Sub
        timer.Start()
        ' ExitApplication starts False, so the assert below shows that the handler set it.
        Dim e As New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(False, New InvalidOperationException("Scale table lost"))
        Raise("MyApplication_UnhandledException", e)
        Assert.Contains("Problema imprevisto", message)
        Assert.True(e.ExitApplication)
        Assert.Contains("Message: Scale table lost", File.ReadAllText(log))
    End Sub

End Class
