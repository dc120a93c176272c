' Keeps one TCP or UDP link to a host and exchanges text with it on background threads, reporting
' through three events. Connect resets state and starts StartConnection, which waits for
' ConnectToClient to ping the host and open the socket, then starts doRead as the reader. Write
' hands each command to SendData, which puts it in the one-slot send_buffer. doRead alone empties
' that slot and sends it, gathers received bytes into frames that end at endChar, and probes a
' link that has been idle for ten seconds. When the reader loop ends it calls Disconnect, which
' sets DISCONNECTED and closes both clients.
Imports System.Threading
Imports System.Text
Imports System.Net.Sockets

Public Class NetworkConnection
    ''' <summary>
    ''' Values for Mode; any other value passed to Connect or Mode leaves the current mode as it is.
    ''' </summary>
    Private Const TCP As Integer = 0
    Private Const UDP As Integer = 1

    ''' <summary>
    ''' Values for Status and ConnectionChange; the code compares them with &lt; and &gt;, so their
    ''' order matters.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTING As Integer = 1
    Private Const CONNECTED As Integer = 2

    Private readThread As Thread
    Private tcpServer As TcpClient
    Private udpServer As UdpClient

    Private connection_mode As Integer
    Private str_address As String
    Private int_port As Integer
    Private connection_status As Integer
    ''' <summary>
    ''' One-slot outbox shared by SendData and doRead, where String.Empty means empty; both change
    ''' it only through Interlocked.
    ''' </summary>
    Private send_buffer As String

    Private endChar As Char
    ''' <summary>
    ''' -1 means unset; Connect turns any negative value into 40 ms.
    ''' </summary>
    Private response_delay As Integer = -1

    Public Event DataReceived(ByVal source As String, ByVal data As String)
    Public Event ConnectionChange(ByVal source As String, ByVal connection As Integer)
    Public Event ErrorMessage(ByVal source As String, ByVal message As String)

    'Funzione di traduzione
    Private Function Translate(message As String) As String
        ' Returns the text unchanged; every message raised through ErrorMessage passes through
        ' here.
        Return message
    End Function

    Public Sub Connect(ByVal server As String, Optional ByVal port As Integer = 2101, Optional ByVal typeConnection As Integer = -1)
        ' A call made while CONNECTING is not blocked, because only CONNECTED and above skip the
        ' body.
        If connection_status >= CONNECTED Then
        Else
            ' The default -1 keeps the mode already set; after the next check, any mode other than
            ' UDP becomes TCP, so a fresh instance connects over TCP.
            If typeConnection = TCP Or typeConnection = UDP Then
                connection_mode = typeConnection
            End If

            If connection_mode <> UDP Then
                connection_mode = TCP
            End If

            ' A zero endChar is replaced here, so doRead reaches its unframed path only if
            ' EndOfText is set to ChrW(0) after connecting.
            If endChar = ChrW(0) Then
                endChar = ChrW(4)
            End If

            If response_delay < 0 Then
                response_delay = 40
            End If

            ' A command left over from an earlier link is dropped.
            send_buffer = String.Empty
            connection_status = CONNECTING
            RaiseEvent ConnectionChange(server, connection_status)

            ' Old clients are closed before new ones are made, and errors from closing them are
            ' ignored.
            Try
                If tcpServer IsNot Nothing AndAlso tcpServer.Client IsNot Nothing Then
                    tcpServer.Close()
                End If
            Catch : End Try

            Try
                If udpServer IsNot Nothing AndAlso udpServer.Client IsNot Nothing Then
                    udpServer.Close()
                End If
            Catch : End Try

            str_address = server
            int_port = port

            ' The caller returns at once; the outcome arrives later through ConnectionChange
            ' raised by StartConnection.
            Dim startThread As New Thread(AddressOf StartConnection) With {.IsBackground = True}
            startThread.Start()
        End If
    End Sub

    Public Sub Disconnect()
        ' A command not yet taken by the reader is discarded.
        send_buffer = String.Empty

        ' Status is set and reported before Abort. The reader thread, which calls this when its loop
        ' ends, is not aborted, so it goes on to close the client, connected or not.
        Try
            If readThread IsNot Nothing AndAlso readThread.IsAlive AndAlso readThread IsNot Thread.CurrentThread Then
                connection_status = DISCONNECTED
                RaiseEvent ConnectionChange(str_address, connection_status)
                readThread.Abort()
            Else
                connection_status = DISCONNECTED
                RaiseEvent ConnectionChange(str_address, connection_status)
            End If

            If tcpServer IsNot Nothing AndAlso tcpServer.Client IsNot Nothing Then
                tcpServer.Close()
            End If

            If udpServer IsNot Nothing AndAlso udpServer.Client IsNot Nothing Then
                udpServer.Close()
            End If
        Catch ex As Exception
            ' Any failure while stopping still leaves the status DISCONNECTED and reports it
            ' again.
            connection_status = DISCONNECTED
            RaiseEvent ConnectionChange(str_address, connection_status)
        End Try
    End Sub

    ''' <summary>
    ''' Returns at once. The command is sent later by the reader thread, after SendDelay and after
    ''' any command written before it.
    ''' </summary>
    Public Sub Write(command As String)
        ' The thread is not marked background, so a command waiting here keeps the process alive
        ' until it is stored or the link drops.
        Dim sendThread As New Thread(AddressOf SendData)
        sendThread.Start(command)
    End Sub

    ''' <summary>
    ''' XORs the character codes of the text and returns the result as two uppercase hex digits,
    ''' high nibble first; only the low eight bits of tot are used.
    ''' </summary>
    Public Function Checksum(check As String) As String
        Dim tot As Integer = 0

        For x As Integer = 1 To check.Length
            tot = tot Xor Asc(check(x - 1))
        Next

        Dim value1 As Integer = (((tot And 15) + 48))

        If value1 > 57 Then
            value1 = value1 + 7
        End If

        ' (tot And 240) is always a multiple of 16, so the division is exact and CInt loses
        ' nothing.
        Dim value2 As Integer = CInt((((tot And 240) / 16) + 48))

        If value2 > 57 Then
            value2 = value2 + 7
        End If

        ' Example: for tot = 175, the low nibble gives 15 + 48 = 63, which becomes 70 ("F"), and
        ' the high nibble gives 10 + 48 = 58, which becomes 65 ("A"), so the result is "AF".
        Return Chr(value2) & Chr(value1)
    End Function

    Public Property Mode() As Integer
        Get
            Return connection_mode
        End Get
        Set(ByVal value As Integer)
            ' An invalid value is treated as the current mode, which makes the setter do nothing.
            If value <> TCP And value <> UDP Then value = connection_mode

            ' While connecting or connected, a real change reconnects to the stored address and
            ' port. Connect is called without a type, so the new mode is kept.
            If connection_status > DISCONNECTED Then
                If value <> connection_mode Then
                    Disconnect()
                    connection_mode = value
                    Connect(str_address, int_port)
                End If
            Else
                connection_mode = value
            End If
        End Set
    End Property

    Public Property EndOfText() As Char
        Get
            Return endChar
        End Get
        Set(ByVal value As Char)
            endChar = value
        End Set
    End Property

    ''' <summary>
    ''' Delay in milliseconds that SendData waits before it queues each command.
    ''' </summary>
    Public Property SendDelay() As Integer
        Get
            Return response_delay
        End Get
        Set(ByVal value As Integer)
            response_delay = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return connection_status
        End Get
        Set(ByVal value As Integer)
            ' Any value other than DISCONNECTED reconnects, and Connect ignores the call if the
            ' link is already CONNECTED.
            If value = DISCONNECTED Then
                Disconnect()
            Else
                Connect(str_address, int_port)
            End If
        End Set
    End Property

    Public Property Address() As String
        Get
            Return str_address
        End Get
        Set(ByVal value As String)
            ' Setting the same address does not cause a reconnect.
            If value = str_address Then Exit Property
            If connection_status > DISCONNECTED Then
                Disconnect()
                str_address = value
                Connect(str_address, int_port)
            Else
                str_address = value
            End If
        End Set
    End Property

    Private Function PingTo(destination As String, timeOut As Integer) As Boolean
        Try
            ' The timeout is in milliseconds; any exception counts as unreachable.
            Return My.Computer.Network.Ping(destination, timeOut)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub StartConnection()
        Dim cnxThread As New Thread(AddressOf ConnectToClient) With {.IsBackground = True}
        cnxThread.Start()

        ' This thread blocks, checking every 100 ms, until the connect attempt finishes, whether
        ' it succeeds or fails.
        Do While cnxThread.IsAlive
            Thread.Sleep(100)
        Loop

        If connection_status = CONNECTED Then
            Try
                ' Only one reader may run, so a reader left from an earlier link is aborted before
                ' the new one starts.
                If readThread IsNot Nothing AndAlso readThread.IsAlive Then
                    readThread.Abort()
                End If
            Catch : End Try

            readThread = New Thread(AddressOf doRead)
            readThread.IsBackground = True
            readThread.Start()
        End If

        ' Reports the final result either way, CONNECTED or DISCONNECTED.
        RaiseEvent ConnectionChange(str_address, connection_status)
    End Sub

    Private Sub ConnectToClient()
        Try
            ' The host must answer a ping within 5 s before any socket is opened.
            If PingTo(str_address, 5000) Then
                If connection_mode = TCP Then
                    ' The field is replaced only after Connect succeeds; a client that fails is closed.
                    Dim tmp As New TcpClient
                    Try
                        tmp.Connect(str_address, int_port)
                    Catch
                        tmp.Close()
                        Throw
                    End Try
                    tcpServer = tmp
                ElseIf connection_mode = UDP Then
                    ' For UDP, Connect only sets the default remote endpoint, so success does not
                    ' show that anything is listening.
                    Dim tmp As New UdpClient
                    tmp.Connect(str_address, int_port)
                    udpServer = tmp
                End If

                connection_status = CONNECTED
            Else
                connection_status = DISCONNECTED
                RaiseEvent ErrorMessage(str_address, Translate("Impossibile connettersi all'indirizzo specificato..."))
            End If
        Catch ex As Exception
            connection_status = DISCONNECTED
            RaiseEvent ErrorMessage(str_address, ex.Message)
        End Try
    End Sub

    Private Sub SendData(ByVal str As Object)
        ' While DISCONNECTED or CONNECTING the command is dropped and only an error is raised.
        If connection_status <= CONNECTING Then
            RaiseEvent ErrorMessage(str_address, Translate("Porta chiusa. Impossibile trasmettere sulla porta..."))
        Else
            Thread.Sleep(response_delay)
            ' A command that the reader has not taken yet is not overwritten: this one waits for it,
            ' unless the link drops meanwhile.
            Do Until connection_status <> CONNECTED OrElse Interlocked.CompareExchange(Of String)(send_buffer, CStr(str), String.Empty) Is String.Empty
                Thread.Sleep(1)
            Loop
        End If
    End Sub

    Private Sub doRead()
        Dim intime As DateTime = Now
        Dim out_buffer As String = String.Empty

        If connection_mode = TCP Then
            ' Gives blocking socket calls a one-second timeout.
            tcpServer.Client.ReceiveTimeout = 1000
        ElseIf connection_mode = UDP Then
            udpServer.Client.ReceiveTimeout = 1000
        End If

        Do
            Thread.Sleep(1)
            ' send_buffer is read and cleared in one step, so each command goes out once and one
            ' stored meanwhile waits for the next pass.
            Dim send_data As Byte() = Encoding.Default.GetBytes(Interlocked.Exchange(Of String)(send_buffer, String.Empty))

            If send_data.Length > 0 Then
                Try
                    If connection_mode = TCP Then
                        tcpServer.Client.Send(send_data)
                    ElseIf connection_mode = UDP Then
                        udpServer.Client.Send(send_data)
                    End If
                Catch ex As Exception
                    RaiseEvent ErrorMessage(str_address, ex.Message)
                    ' A failed send ends the loop, and the reader then disconnects.
                    Exit Do
                End Try
            End If

            Dim a_byte As Byte() = Nothing

            ' Errors from receiving are swallowed; a dead link is detected instead by the idle
            ' check below.
            Try
                If connection_mode = TCP Then
                    If tcpServer.Client.Available > 0 Then
                        ' The buffer is sized to exactly the bytes already available, so Receive
                        ' does not wait.
                        Dim byteTemp As Byte() = New Byte(tcpServer.Client.Available - 1) {}
                        tcpServer.Client.Receive(byteTemp)
                        a_byte = byteTemp
                        intime = Now
                    End If
                ElseIf connection_mode = UDP Then
                    If udpServer.Client.Available > 0 Then
                        Dim byteTemp As Byte() = New Byte(udpServer.Client.Available - 1) {}
                        udpServer.Client.Receive(byteTemp)
                        a_byte = byteTemp
                        intime = Now
                    End If
                End If
            Catch
            End Try

            If a_byte IsNot Nothing Then
                out_buffer += Encoding.Default.GetString(a_byte, 0, a_byte.Length)
            End If

            If out_buffer.Length > 0 Then
                ' With a terminator set, one frame is raised per pass, terminator included. For
                ' example, "AB" + endChar + "CD" raises "AB" + endChar and keeps "CD" until its
                ' terminator arrives.
                If endChar <> ChrW(0) Then
                    If out_buffer.Contains(endChar) Then
                        Dim data As String = out_buffer.Substring(0, out_buffer.IndexOf(endChar) + 1)
                        out_buffer = out_buffer.Remove(0, data.Length)
                        RaiseEvent DataReceived(str_address, data)
                    End If
                Else
                    ' With no terminator, whatever has arrived is raised at once as one piece.
                    RaiseEvent DataReceived(str_address, out_buffer)
                    out_buffer = String.Empty
                End If
            End If

            ' Only receiving or a passed probe resets intime, so ten seconds without incoming data
            ' triggers a check even if commands were sent.
            If Now > intime.AddSeconds(10) Then
                If PingTo(str_address, 1000) Then
                    Dim linkLost As Boolean

                    Try
                        If connection_mode = TCP Then
                            ' The probe sends one byte with the terminator's code to check that
                            ' the socket still works.
                            tcpServer.Client.Send({CByte(AscW(endChar))})
                            ' Nothing was available to read earlier in this pass, so a socket that
                            ' reports readable here is taken to be closed by the peer.
                            linkLost = tcpServer.Client.Poll(10, SelectMode.SelectRead)
                        Else
                            udpServer.Client.Send({CByte(AscW(endChar))})
                            linkLost = udpServer.Client.Poll(10, SelectMode.SelectRead)
                        End If

                        If linkLost Then
                            RaiseEvent ErrorMessage(str_address, Translate("Connessione interrotta! Impossibile trovare l'indirizzo specificato..."))
                            Exit Do
                        Else
                            intime = Now
                        End If
                    Catch ex As Exception
                        RaiseEvent ErrorMessage(str_address, ex.Message)
                        Exit Do
                    End Try
                Else
                    RaiseEvent ErrorMessage(str_address, Translate("Connessione interrotta! Impossibile trovare l'indirizzo specificato..."))
                    Exit Do
                End If
            End If
        Loop

        ' Disconnect runs on this same thread, so it does not abort it and goes on to close the
        ' clients.
        Disconnect()
    End Sub
End Class
