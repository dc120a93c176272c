Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Searches for printer network adapters with UDP probes on a BackgroundWorker. Its events come
''' from the worker's progress and completion callbacks, so they are raised on the thread that
''' called Search when that thread runs a Windows Forms message loop.
''' </summary>
Public Class DeviceFinder
    Private search_timeout As Integer

    ''' <summary>
    ''' Dictionario delle stampanti Ixdezo, Chiave = Indirizzo IP, Valore = MAC
    ''' </summary>
    ''' <remarks></remarks>
    Private IxdezoDevice As New Dictionary(Of String, String)

    ''' <summary>
    ''' Parameteri dispositivo
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum DEVICE_INFO
        ''' <summary>
        ''' These values index both the per-reply string array and the array passed through
        ''' ReportProgress, so IP, MAC, MODEL and TYPE must keep this order.
        ''' </summary>
        IP
        MAC
        MODEL
        TYPE
        DISPLAY
    End Enum

    ''' <summary>
    ''' Modello dispositivo
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum MODEL
        ''' <summary>
        ''' The values 0 to 3 are the model_interface codes passed to QueryANetworkAddress and the
        ''' bounds of the direct search loop.
        ''' </summary>
        USR_WIFI
        USR_ETH
        SAEL
        DIGI
        ''' <summary>
        ''' LAST equals the number of probed models (4) and feeds the progress step, so it must stay
        ''' after the last real model.
        ''' </summary>
        LAST
    End Enum

    ''' <summary>
    ''' Worker for broadcast message
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents BroadcastWorker As New BackgroundWorker

    ''' <summary>
    ''' Evento che segnala il completamento della ricerca
    ''' </summary>
    ''' <remarks></remarks>
    Event SearchCompleted()

    ''' <summary>
    ''' Covertura percentuale completamento funzione
    ''' </summary>
    ''' <param name="percent"></param>
    ''' <remarks></remarks>
    Event ProgressChanged(ByVal percent As Single)

    ''' <summary>
    ''' Evento di segnalazione dispositivo trovato e stato della funzione
    ''' </summary>
    ''' <param name="ip_address">ip dispositivo</param>
    ''' <param name="mac_ddress">mac address dispositivo</param>
    ''' <param name="network_model">marca dispositivo</param>
    ''' <param name="network_type">tipo dispositivo</param>
    ''' <remarks></remarks>
    Event DeviceFound(ByVal ip_address As String, ByVal mac_ddress As String,
                      ByVal network_model As String, ByVal network_type As String, ByVal display_model As String)

    ''' <summary>
    ''' Verifica se il processo è in esecuzione
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property Searcing As Boolean
        Get
            Return BroadcastWorker.IsBusy()
        End Get
    End Property

    ''' <summary>
    ''' Ricerca il dispositivo per l'assegnazione di un indirizzo ip statico
    ''' Timeout 2000 msec.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Search()
        ' Each probe waits up to 2000 ms after its last reply before giving up.
        Search(2000)
    End Sub

    Public Sub New()
        'Prepara il worker del comando
        Me.BroadcastWorker.WorkerReportsProgress = True
        Me.BroadcastWorker.WorkerSupportsCancellation = True
        AddHandler Me.BroadcastWorker.DoWork, AddressOf BroadcastWorker_DoWork
        AddHandler Me.BroadcastWorker.ProgressChanged, AddressOf BroadcastWorker_ProgressChanged
        AddHandler Me.BroadcastWorker.RunWorkerCompleted, AddressOf BroadcastWorker_RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' Ricerca il dispositivo per l'assegnazione di un indirizzo ip statico
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Search(ByVal timeout As Integer)
        'Se la rete non è disponibile esco
        If My.Computer.Network.IsAvailable = False Then Return

        'Annulla l'eventuale task precedente
        If Me.BroadcastWorker.IsBusy Then
            ' Cancellation is only seen after a receive returns or times out, so the old run can
            ' take up to one receive timeout to stop.
            Me.BroadcastWorker.CancelAsync()
        End If

        'Attendo che il processo sia davvero finito
        Do While Me.BroadcastWorker.IsBusy
            ' IsBusy clears only when the worker's completion callback runs on the thread that
            ' started it. Pumping messages here lets that callback run; without it, a call from
            ' the UI thread would spin forever. The old run's SearchCompleted is raised during
            ' this wait.
            Application.DoEvents()
        Loop

        'Imposto il timeout
        search_timeout = timeout
        ' RunWorkerAsync throws if the worker is still busy, which is why the loop above waits
        ' first.
        Me.BroadcastWorker.RunWorkerAsync()
    End Sub

    'sezione privata

    ''' <summary>
    ''' Procedura di ricerca delle stampanti di rete
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchDevice()

        'Svuota il dizionario
        IxdezoDevice.Clear()

        Dim ActualPercent As Integer = 0
        ' A report with no user state is forwarded as ProgressChanged.
        BroadcastWorker.ReportProgress(ActualPercent)

        'Recupero i dati dell'host
        Dim host As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName())

        ' There is one step per probe: 4 models times the number of host addresses, once direct
        ' and once broadcast. With one address, 100/8 = 12.5 rounds to 12, so the steps sum to 96
        ' and the final report supplies 100. An empty address list makes the divisor zero, and the
        ' Integer conversion then fails and ends the run with an error.
        Dim AddressPercent As Integer = Math.Round(100 / ((MODEL.LAST * host.AddressList.Count) * 2), 0)

        'Avvio per tutti i tipi di interfaccia (USR Wifi - USR ETH - SAEL - ...) la ricerca dell broadcast
        '#### DIRECT SEARCH ####
        For Each address As IPAddress In host.AddressList
            'Procedo sono se la rete è disponibile
            If Not BroadcastWorker.CancellationPending And (address.AddressFamily = AddressFamily.InterNetwork) Then
                'Solo con IP4 e non con IP6
                For model_index As Integer = MODEL.USR_WIFI To MODEL.DIGI
                    ' The limited broadcast address is used for every model; the local address is
                    ' only used to drop this host's own replies.
                    Call QueryANetworkAddress(address, IPAddress.Parse("255.255.255.255"), model_index)
                    ActualPercent = ActualPercent + AddressPercent
                    BroadcastWorker.ReportProgress(ActualPercent)
                Next
            End If
        Next
        '########################

        '#### BROADCAST SEARCH ####
        For Each address As IPAddress In host.AddressList
            'Procedo sono se la rete è disponibile
            If Not BroadcastWorker.CancellationPending And (address.AddressFamily = AddressFamily.InterNetwork) Then
                'Solo con IP4 e non con IP6
                Call QueryANetworkAddress(address, GetBroadcastAddress(address.ToString), MODEL.USR_WIFI)
            End If
            ' Progress advances here for every address, IPv6 included, while the direct search
            ' steps only for IPv4 ones. With IPv6 entries the running total stays below the
            ' rounded maximum until the final report of 100.
            ActualPercent = ActualPercent + AddressPercent
            BroadcastWorker.ReportProgress(ActualPercent)
        Next

        For Each address As IPAddress In host.AddressList
            'Procedo sono se la rete è disponibile
            If Not BroadcastWorker.CancellationPending And (address.AddressFamily = AddressFamily.InterNetwork) Then
                'Solo con IP4 e non con IP6
                Call QueryANetworkAddress(address, GetBroadcastAddress(address.ToString), MODEL.USR_ETH)
            End If
            ActualPercent = ActualPercent + AddressPercent
            BroadcastWorker.ReportProgress(ActualPercent)
        Next

        For Each address As IPAddress In host.AddressList
            'Procedo sono se la rete è disponibile
            If Not BroadcastWorker.CancellationPending And (address.AddressFamily = AddressFamily.InterNetwork) Then
                'Solo con IP4 e non con IP6
                Call QueryANetworkAddress(address, GetBroadcastAddress(address.ToString), MODEL.SAEL)
            End If
            ActualPercent = ActualPercent + AddressPercent
            BroadcastWorker.ReportProgress(ActualPercent)
        Next

        For Each address As IPAddress In host.AddressList
            'Procedo sono se la rete è disponibile
            If Not BroadcastWorker.CancellationPending And (address.AddressFamily = AddressFamily.InterNetwork) Then
                'Solo con IP4 e non con IP6
                Call QueryANetworkAddress(address, GetBroadcastAddress(address.ToString), MODEL.DIGI)
            End If
            ActualPercent = ActualPercent + AddressPercent
            BroadcastWorker.ReportProgress(ActualPercent)
        Next

        ' The search always ends at 100, whatever the rounding and even after cancellation.
        BroadcastWorker.ReportProgress(100)
    End Sub


    ''' <summary>
    ''' Interroga l'indirizzo di rete per query broadcast message
    ''' </summary>
    ''' <param name="my_address">Indirizzo IP dei host</param>
    ''' <param name="remote_address">Indirizzo renoto di broadcast.</param>
    ''' <param name="model_interface">0=USR WI-FI, 1=USR ETH, 2=SAEL, 3=DIGI</param>
    ''' <remarks></remarks>
    Private Sub QueryANetworkAddress(ByVal my_address As IPAddress, ByVal remote_address As IPAddress, ByVal model_interface As Integer)

        Dim message_to_send(0) As Byte
        Dim udpClient As UdpClient = Nothing

        'Imposto il messaggio broadcast
        Select Case model_interface
            Case MODEL.USR_WIFI
                message_to_send = System.Text.Encoding.UTF8.GetBytes("www.usr.cn")
            Case MODEL.USR_ETH
                message_to_send = {&HFF, &H1, &H1, &H2}
            Case MODEL.SAEL
                message_to_send = System.Text.Encoding.UTF8.GetBytes("SAEL")
            Case MODEL.DIGI
                message_to_send = {&H44, &H49, &H47, &H49, &H0, &H1, &H0, &H6, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
        End Select

        ' Receive throws a SocketException when the timeout expires. That is the normal way out of
        ' the receive loop, and any other failure also just ends this probe.
        Try

            'inizializzo connessione UDP 
            udpClient = New UdpClient()

            'Abilito la connessione broadcast
            udpClient.EnableBroadcast = True

            'Instanzio l'end point della stampante su rete Ethernet.
            Dim remoteEP As New IPEndPoint(remote_address, 0)

            'Imposto il dispositivo remoto per interfacce ethernet o Wi-Fi
            Select Case model_interface
                Case MODEL.USR_WIFI
                    remoteEP = New IPEndPoint(remote_address, 48899)
                Case MODEL.USR_ETH
                    remoteEP = New IPEndPoint(remote_address, 1500)
                Case MODEL.SAEL
                    remoteEP = New IPEndPoint(remote_address, 30303)
                Case MODEL.DIGI
                    remoteEP = New IPEndPoint(remote_address, 2362)
            End Select

            'Instanzio l'end point del mio pc.
            Dim remoteEPLocal As New IPEndPoint(0, 0)

            'Imposto il dispositivo remoto per interfacce ethernet o Wi-Fi
            Select Case model_interface
                Case MODEL.USR_WIFI
                    remoteEPLocal = New IPEndPoint(my_address, 48899)
                Case MODEL.USR_ETH
                    remoteEPLocal = New IPEndPoint(my_address, 1500)
                Case MODEL.SAEL
                    remoteEPLocal = New IPEndPoint(my_address, 30303)
                Case MODEL.DIGI
                    remoteEPLocal = New IPEndPoint(my_address, 2362)
            End Select

            'Imposto il timeout
            udpClient.Client.ReceiveTimeout = search_timeout

            'Avvio le richieste
            udpClient.Send(message_to_send, message_to_send.Length, remoteEP)
            Do
                'Variabile ricezione
                Dim message_received() As Byte = udpClient.Receive(remoteEPLocal)
                'Costruisco la stringa di risposta ip_address - MAC - Modello - Tipo di connessione
                Dim ReadMessage() As String = {String.Empty, Translator.tr("unknown"), Translator.tr("unknown"), String.Empty}

                'Analizzo il pacchetto di risposta
                If (message_received.Length > 0) And (my_address.ToString <> remoteEPLocal.Address.ToString) Then
                    'Se il pacchetto è valido ho trovato una stampante e per evitarmi risposte dagli altri PC
                    'Recupero anche il filtro del Mio IP ...
                    'L'IP sul mio indirizzo lo devo evitare
                    'In base al modello aggiungo il mio indirizzo IP alla lista
                    Select Case model_interface
                        ' Any non-empty reply from another host on this port counts as a device;
                        ' the content is only read for the hardware address.
                        Case MODEL.USR_ETH
                            ReadMessage(DEVICE_INFO.IP) = remoteEPLocal.Address.ToString
                            ReadMessage(DEVICE_INFO.TYPE) = "Ethernet"
                            ReadMessage(DEVICE_INFO.MODEL) = "USR"
                            ' The hardware address is bytes 9 to 14, so at least 15 bytes are
                            ' needed; each byte is printed as two uppercase hex digits, as in
                            ' AA:BB:CC:DD:EE:FF.
                            If (message_received.Length > 14) Then
                                Dim address As String = String.Format("{0:X2}", message_received(9))
                                For i = 1 To 5
                                    address = address & ":" & String.Format("{0:X2}", message_received(9 + i))
                                Next
                                ReadMessage(DEVICE_INFO.MAC) = address
                            End If
                        Case MODEL.USR_WIFI
                            ReadMessage(DEVICE_INFO.IP) = remoteEPLocal.Address.ToString
                            ReadMessage(DEVICE_INFO.TYPE) = "WiFi"
                            ReadMessage(DEVICE_INFO.MODEL) = "USR"

                            ' The second comma-separated field holds the address as 12 hex
                            ' characters; "ACCF23A1B2C3" becomes AC:CF:23:A1:B2:C3, and characters
                            ' after the twelfth are ignored.
                            Dim stringParts = Split(System.Text.Encoding.UTF8.GetString(message_received), ",")
                            If stringParts.Count > 1 Then
                                If stringParts(1).Length >= 12 Then
                                    ReadMessage(DEVICE_INFO.MAC) = stringParts(1).Substring(0, 2)
                                    For i = 2 To 10 Step 2
                                        ReadMessage(DEVICE_INFO.MAC) = ReadMessage(DEVICE_INFO.MAC) & ":" & stringParts(1).Substring(i, 2)
                                    Next
                                End If
                            End If

                        Case MODEL.SAEL
                            'Provo a leggere il mac address nell'ultima parte del pacchetto e 
                            'determino il modello di interfaccia
                            Dim SearchString As String = System.Text.Encoding.UTF8.GetString(message_received)
                            'Devone essere necessariamente a 17 char
                            If SearchString.ToUpper.Contains("SAEL") Then
                                ReadMessage(DEVICE_INFO.IP) = remoteEPLocal.Address.ToString
                                ReadMessage(DEVICE_INFO.TYPE) = "Ethernet"
                                ReadMessage(DEVICE_INFO.MODEL) = "SAEL"

                                ' The first colon in the reply is taken as the one after the first
                                ' address byte. With "SAEL 00:11:22:33:44:55" the colon is at
                                ' index 7, so 17 characters are taken from index 5, and the check
                                ' needs at least the colon position plus 15 characters.
                                Dim PosizioneDeiDuePunti As Integer = SearchString.IndexOf(":")
                                'Posizione valida e numero di caratteri sufficienti
                                If (PosizioneDeiDuePunti > 1) And (SearchString.Length > PosizioneDeiDuePunti + 14) Then
                                    Dim MacTemp As String = SearchString.Substring(PosizioneDeiDuePunti - 2, 17)
                                    ' Only the count of colon-separated parts is checked here, not
                                    ' their content.
                                    If MacTemp.Split(":").Length = 6 Then
                                        ReadMessage(DEVICE_INFO.MAC) = MacTemp
                                    End If
                                End If
                            End If

                        Case MODEL.DIGI
                            'Provo a leggere il mac address nell'ultima parte del pacchetto e 
                            'determino il modello di interfaccia
                            Dim SearchString As String = System.Text.Encoding.UTF8.GetString(message_received)
                            ' Matching is case-insensitive; "CONNECT WI-ME" marks a WiFi adapter,
                            ' and any other match is Ethernet.
                            If SearchString.ToUpper.Contains("CONNECT ME") Or SearchString.ToUpper.Contains("CONNECT WI-ME") Then
                                ReadMessage(DEVICE_INFO.IP) = remoteEPLocal.Address.ToString
                                If SearchString.ToUpper.Contains("CONNECT WI-ME") Then
                                    ReadMessage(DEVICE_INFO.TYPE) = "WiFi"
                                    ReadMessage(DEVICE_INFO.MODEL) = "DIGI"
                                Else
                                    ReadMessage(DEVICE_INFO.TYPE) = "Ethernet"
                                    ReadMessage(DEVICE_INFO.MODEL) = "DIGI"
                                End If
                                If SearchString.Length > 16 Then
                                    ' The hardware address is taken from bytes 10 to 15 of the raw
                                    ' reply.
                                    Dim address As String = String.Format("{0:X2}", message_received(10))
                                    For i = 1 To 5
                                        address = address & ":" & String.Format("{0:X2}", message_received(10 + i))
                                    Next
                                    ReadMessage(DEVICE_INFO.MAC) = address
                                End If
                            End If

                    End Select

                    'Eseguo il controllo di inserimento
                    If (ReadMessage(DEVICE_INFO.IP) <> String.Empty) AndAlso (IxdezoDevice.ContainsKey(ReadMessage(DEVICE_INFO.IP)) = False) Then
                        ' The first reply for an IP wins across all probes of a run; later replies
                        ' from that address, even to another model's probe, are ignored. The
                        ' percentage 0 is not a progress value here; the non-null user state marks
                        ' this as a device report.
                        BroadcastWorker.ReportProgress(0, New Object() {ReadMessage(DEVICE_INFO.IP), ReadMessage(DEVICE_INFO.MAC), ReadMessage(DEVICE_INFO.MODEL), ReadMessage(DEVICE_INFO.TYPE)})
                        IxdezoDevice.Add(ReadMessage(DEVICE_INFO.IP), ReadMessage(DEVICE_INFO.MAC))
                    End If

                End If
            Loop While BroadcastWorker.CancellationPending = False
        Catch ex As Exception
            'Errore o timeout rilevato, esco
        Finally
            If udpClient IsNot Nothing Then udpClient.Close()
        End Try

    End Sub

    Private Function GetBroadcastAddress(ByVal address As String) As IPAddress
        address = address.Remove(address.LastIndexOf(".")) & ".255"
        Return (IPAddress.Parse(address))
    End Function

#Region "Worker Broadcast"

    ''' <summary>
    ''' Printer search background job
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BroadcastWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' An exception here ends the run; RunWorkerCompleted still raises SearchCompleted and the
        ' error is not passed on.
        SearchDevice()
    End Sub

    ''' <summary>
    ''' Evento stato ProgressChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BroadcastWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        If e.UserState IsNot Nothing Then
            'Sono stati passati gli argomenti indirizzo IP e MAC
            'Lo converto ed invio l'evento
            Dim param = DirectCast(e.UserState, Object())
            ' The indexes match the array built for each found device; the display model is always
            ' empty.
            RaiseEvent DeviceFound(param(DEVICE_INFO.IP).ToString, param(DEVICE_INFO.MAC).ToString, param(DEVICE_INFO.MODEL).ToString, param(DEVICE_INFO.TYPE).ToString, "")

        Else
            'Mando l'evento del progress change
            RaiseEvent ProgressChanged(e.ProgressPercentage)
        End If
    End Sub

    ''' <summary>
    ''' Search completed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BroadcastWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        'Segnalo la fine della ricerca
        RaiseEvent SearchCompleted()
    End Sub

#End Region

End Class
