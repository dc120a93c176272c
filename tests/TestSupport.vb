Imports System.IO
Imports System.Net

''' <summary>Helpers shared by the tests.</summary>
Public Module TestSupport

    Public Function FreePort() As Integer
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    ''' <summary>WebService.ini beside the assemblies, pointing at a listener on this machine.</summary>
    Public Sub WriteWebServiceIni(port As Integer)
        File.WriteAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebService.ini"), {
            "type = text/plain", "method = POST", "interval = 100",
            "url = http://127.0.0.1:" & port & "/weigh?code=<VAR>",
            "body = net=<VAR>;tare=<VAR>",
            "response = W=<VAR>kg (<VAR>)"})
    End Sub

End Module
