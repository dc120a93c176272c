' Discovery stand-in: the device side of NETFinder's search. It answers the four UDP probes of
' NETFinder's DeviceFinder the way those network adapters answer them: USR WiFi ("www.usr.cn" on
' port 48899), USR Ethernet (FF 01 01 02 on 1500), SAEL ("SAEL" on 30303) and DIGI (ADDP on 2362).
' Each device is one argument MODEL=ADDRESS,MAC and replies from its own address with its own MAC:
'   mono Discovery.exe usrwifi=10.77.0.11,AC:CF:23:00:00:01 usreth=10.77.0.12,D8:B0:4C:00:00:02 \
'                      sael=10.77.0.13,00:04:A3:00:00:03 digi=10.77.0.14,00:40:9D:00:00:04
' It prints "ready" once it listens and runs until it is ended. Run it only inside a network
' namespace (README, NETFinder), as the probes are broadcasts.
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Discovery

    Private ReadOnly Ports As New Dictionary(Of String, Integer) From {{"usrwifi", 48899}, {"usreth", 1500}, {"sael", 30303}, {"digi", 2362}}

    Sub Main(args As String())
        For Each arg As String In args
            Dim parts As String() = arg.Split("="c, ","c)
            Dim model As String = parts(0).ToLowerInvariant()
            Dim address As IPAddress = IPAddress.Parse(parts(1))
            Dim mac As Byte() = parts(2).Split(":"c, "-"c).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
            ' Broadcasts reach only a socket bound to any address; the reply leaves from the device's own.
            Dim listener As New UdpClient()
            listener.Client.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
            listener.Client.Bind(New IPEndPoint(IPAddress.Any, Ports(model)))
            Dim sender As New UdpClient(New IPEndPoint(address, 0))
            Dim worker As New Thread(Sub() Answer(listener, sender, model, address, mac))
            worker.Start()
        Next
        Console.WriteLine("ready")
    End Sub

    Private Sub Answer(listener As UdpClient, sender As UdpClient, model As String, address As IPAddress, mac As Byte())
        Do
            Dim asker As New IPEndPoint(IPAddress.Any, 0)
            Dim probe As Byte() = listener.Receive(asker)
            Dim reply As Byte() = ReplyTo(model, probe, address, mac)
            If reply IsNot Nothing Then
                sender.Send(reply, reply.Length, asker)
                Console.WriteLine(model & " answered " & asker.ToString())
            End If
        Loop
    End Sub

    ''' <summary>The device's answer to a probe, or Nothing for a probe it does not know.</summary>
    Function ReplyTo(model As String, probe As Byte(), address As IPAddress, mac As Byte()) As Byte()
        Dim hex As String = String.Concat(mac.Select(Function(b) b.ToString("X2")))
        Dim colons As String = String.Join(":", mac.Select(Function(b) b.ToString("X2")))
        Select Case model
            Case "usrwifi"
                ' IP,MAC,module name
                If Encoding.ASCII.GetString(probe) <> "www.usr.cn" Then Return Nothing
                Return Encoding.ASCII.GetBytes(address.ToString() & "," & hex & ",USR-WIFI232")
            Case "usreth"
                ' FF, length, command, IP, port, MAC, name
                If Not probe.SequenceEqual(New Byte() {&HFF, &H1, &H1, &H2}) Then Return Nothing
                Dim body As New List(Of Byte) From {&H1}
                body.AddRange(address.GetAddressBytes())
                body.AddRange({CByte(1500 >> 8), CByte(1500 And &HFF)})
                body.AddRange(mac)
                body.AddRange(Encoding.ASCII.GetBytes("USR-TCP232"))
                Return New Byte() {&HFF, CByte(body.Count)}.Concat(body).ToArray()
            Case "sael"
                ' host name and MAC on lines of their own
                If Encoding.ASCII.GetString(probe) <> "SAEL" Then Return Nothing
                Return Encoding.ASCII.GetBytes("SAEL-ETH" & vbCrLf & colons & vbCrLf)
            Case "digi"
                ' ADDP: "DIGI", type 2 (discovery answer), length, then fields tag/length/value
                ' (1 MAC, 2 IP, 13 device name); the request names a MAC or FF:FF:FF:FF:FF:FF for all.
                If probe.Length < 14 OrElse Encoding.ASCII.GetString(probe, 0, 4) <> "DIGI" OrElse probe(5) <> 1 Then Return Nothing
                Dim asked As Byte() = probe.Skip(8).Take(6).ToArray()
                If Not asked.All(Function(b) b = &HFF) AndAlso Not asked.SequenceEqual(mac) Then Return Nothing
                Dim name As Byte() = Encoding.ASCII.GetBytes("Connect ME")
                Dim fields As New List(Of Byte) From {1, 6}
                fields.AddRange(mac)
                fields.AddRange({2, 4})
                fields.AddRange(address.GetAddressBytes())
                fields.AddRange({13, CByte(name.Length)})
                fields.AddRange(name)
                Dim head As New List(Of Byte)(Encoding.ASCII.GetBytes("DIGI"))
                head.AddRange({0, 2, CByte(fields.Count >> 8), CByte(fields.Count And &HFF)})
                Return head.Concat(fields).ToArray()
        End Select
        Return Nothing
    End Function

End Module
