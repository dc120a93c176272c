' Device stand-in: a weighing device on TCP for the LorroZo service, speaking the record layout of
' the README ("LorroZo service"). It answers each weight command with its current weighing and
' prints every other text it receives (the display messages).
'
'   mono DeviceStandIn.exe [--address 127.0.0.1] [--port 2101] [--command M] [--file FILE] [WEIGHING ...]
'
' A WEIGHING is "Net;Tare;Code_1;...;Code_8;Platform;Pieces;Pmu;Length;Width;Height;Volume" in the
' device's unit (missing fields are 0 or empty); the file holds one per line, and each line typed on
' the standard input is one more. A weighing written "!..." is sent with a wrong checksum, as a
' transmission error. Each weighing becomes current after the previous one was read, with
' Progressive counting up from 1; before the first, the device answers Progressive 0.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module DeviceStandIn

    Private weighings As New Queue(Of String)

    Sub Main(ByVal args() As String)
        Dim address As IPAddress = IPAddress.Loopback
        Dim port As Integer = 2101
        Dim command As String = "M"
        Dim i As Integer = 0
        Do While i < args.Length
            Select Case args(i)
                Case "--address" : i += 1 : address = IPAddress.Parse(args(i))
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--command" : i += 1 : command = args(i)
                Case "--file" : i += 1 : Array.ForEach(File.ReadAllLines(args(i)), AddressOf Add)
                Case Else : Add(args(i))
            End Select
            i += 1
        Loop

        Dim stdin As New Threading.Thread(Sub()
                                              Dim line As String = Console.ReadLine()
                                              Do While line IsNot Nothing
                                                  Add(line)
                                                  line = Console.ReadLine()
                                              Loop
                                          End Sub) With {.IsBackground = True}
        stdin.Start()

        Dim listener As New TcpListener(address, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Console.WriteLine("LISTENING " & address.ToString & ":" & port)

        Dim progressive As Integer = 0
        Dim current As String = String.Empty
        Dim corrupt As Boolean = False
        Dim buffer(4095) As Byte
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Console.WriteLine("CONNECTED " & client.Client.RemoteEndPoint.ToString)
                Dim stream As NetworkStream = client.GetStream()
                Do
                    Dim count As Integer
                    Try
                        count = stream.Read(buffer, 0, buffer.Length)
                    Catch ex As IOException
                        count = 0
                    End Try
                    If count = 0 Then Exit Do
                    ' Chr(4) alone is the service's check that the link is alive.
                    Dim text As String = Encoding.Default.GetString(buffer, 0, count).Replace(ChrW(4), "")
                    If text = command Then
                        SyncLock weighings
                            If weighings.Count > 0 Then
                                current = weighings.Dequeue()
                                corrupt = current.StartsWith("!")
                                current = current.TrimStart("!"c)
                                progressive += 1
                            End If
                        End SyncLock
                        Dim fields As New List(Of String)(current.Split(";"c))
                        Do While fields.Count < 17
                            fields.Add(If(fields.Count >= 2 AndAlso fields.Count <= 9, "", "0"))
                        Loop
                        If fields(0) = "" Then fields(0) = "0"
                        Dim record As String = progressive & ";" & String.Join(";", fields)
                        Dim check As String = Checksum(record)
                        If corrupt Then check = Checksum(record & "!")
                        Dim reply As Byte() = Encoding.Default.GetBytes(record & check & ChrW(4))
                        stream.Write(reply, 0, reply.Length)
                    ElseIf text <> String.Empty Then
                        Console.WriteLine("MESSAGE " & text)
                    End If
                Loop
                Console.WriteLine("DISCONNECTED")
            End Using
        Loop
    End Sub

    Private Sub Add(ByVal weighing As String)
        If weighing.Trim = String.Empty Then Return
        SyncLock weighings
            weighings.Enqueue(weighing.Trim)
        End SyncLock
        Console.WriteLine("WEIGHING " & weighing.Trim)
    End Sub

    ''' <summary>XOR of the character codes as two uppercase hex digits, as the service checks it.</summary>
    Private Function Checksum(ByVal text As String) As String
        Dim total As Integer = 0
        For Each c As Char In text
            total = total Xor (AscW(c) And 255)
        Next
        Return total.ToString("X2")
    End Function

End Module
