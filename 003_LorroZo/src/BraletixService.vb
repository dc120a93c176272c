''' <summary>
''' The service that ProjectInstaller installs: connects to the devices of this workstation, keeps
''' the Connections table up to date, polls the active devices every second and stores each new
''' weighing, in the record layout of the README ("LorroZo service").
''' </summary>
Public Class BraletixService

    ''' <summary>
    ''' ConnectionStatus holds the value last reported by NetworkConnection; TimerPoll acts only on
    ''' these two, so any other value gets neither a reconnect nor a poll until it changes.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTED As Integer = 2

    ''' <summary>
    ''' Filled once in OnStart. The list is also the lock that TimerPoll_Elapsed and OnStop share,
    ''' so polling and disconnecting never run at the same time.
    ''' </summary>
    Private devices As New List(Of DeviceList)
    ''' <summary>
    ''' Serializes the read, then update or insert, on the Connections table, so two devices
    ''' changing at once cannot both miss the row and insert duplicates.
    ''' </summary>
    Private connectionsLock As New Object
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on pool threads every 1000 ms, even when the previous
    ''' tick is still running; the SyncLock in the handler makes ticks wait for one another.
    ''' </summary>
    Private WithEvents TimerPoll As New Timers.Timer(1000)

    Protected Overrides Sub OnStart(ByVal args() As String)
        Try
            ' GlobalSettingsManager's defaults go through tr, so the translations come first.
            My.Languages.Initialize()
            LoadExportSettings()
            ' Before any Connection (each DeviceList builds one) is made.
            WebService.GetConfiguration()

            Dim table As New DataSetMain.DevicesDataTable
            Using adapter As New DataSetMainTableAdapters.DevicesTableAdapter
                adapter.Fill(table)
            End Using

            For Each row As DataSetMain.DevicesRow In table
                Try
                    ' Only devices assigned to this machine and not switched off are loaded; a
                    ' failing row is logged and the others are still loaded.
                    If row.Workstation = My.Computer.Name AndAlso row.Status <> STATUS.OFF Then
                        ' Progressive starts from the database, so after a restart a device's
                        ' first reply that repeats the last stored weighing is skipped at
                        ' Device_DataReceived.
                        Dim dev As New DeviceList With {.ID = row.ID, .Name = row.Name, .Status = row.Status,
                            .UnitMeasure = row.UM, .SnapshotUrl = row("SnapshotUrl").ToString, .Network = New NetworkConnection,
                            .Progressive = LastProgressive(row.Name)}
                        ' Each lambda captures this iteration's dev, so every handler knows which
                        ' device raised the event.
                        AddHandler dev.Network.DataReceived, Sub(source, data) Device_DataReceived(dev, data)
                        AddHandler dev.Network.ConnectionChange, Sub(source, connection) Device_ConnectionChange(dev, connection)
                        AddHandler dev.Network.ErrorMessage, Sub(source, message) WriteLog(New Exception(dev.Name & " (" & source & "): " & message))
                        devices.Add(dev)
                        ' Connect comes after the handlers are attached, so a connection change
                        ' raised while connecting is still recorded.
                        dev.Network.Connect(row.IP)
                    End If
                Catch ex As Exception
                    WriteLog(ex)
                End Try
            Next

            ' Started only after all devices are in the list. If anything earlier in OnStart
            ' throws, the timer never starts and nothing is polled.
            TimerPoll.Start()
        Catch ex As Exception
            WriteLog(ex)
        End Try
    End Sub

    ''' <summary>The Progressive of the device's newest stored weighing (0 if none), so a restart stores nothing twice.</summary>
    Private Function LastProgressive(ByVal device As String) As Integer
        Using connection As New SqlClient.SqlConnection(My.Settings.DatabaseConnectionString),
              command As New SqlClient.SqlCommand("SELECT TOP (1) Progressive FROM Transactions WHERE Device = @Device ORDER BY ID DESC", connection)
            command.Parameters.AddWithValue("@Device", device)
            connection.Open()
            ' No row gives Nothing and a null Progressive gives DBNull; both become "" through
            ' Convert.ToString, and Val("") is 0, so the result is 0.
            Return CInt(Val(Convert.ToString(command.ExecuteScalar)))
        End Using
    End Function

    Protected Overrides Sub OnStop()
        ' Stopping inside the lock lets a running tick finish first; a tick already queued then
        ' finds Enabled False and returns.
        SyncLock devices
            TimerPoll.Stop()
            For Each dev As DeviceList In devices
                Try
                    dev.Network.Disconnect()
                Catch ex As Exception
                    WriteLog(ex)
                End Try
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Connects again a device that dropped; sends a connected device its pending messages, or the
    ''' weight command when it is ACTIVE.
    ''' </summary>
    Private Sub TimerPoll_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs) Handles TimerPoll.Elapsed
        SyncLock devices
            If Not TimerPoll.Enabled Then Return
            For Each dev As DeviceList In devices
                Try
                    ' A dropped device is retried on every tick, once a second, at the address it
                    ' last used.
                    If dev.ConnectionStatus = DISCONNECTED Then
                        dev.Network.Connect(dev.Network.Address)
                    ElseIf dev.ConnectionStatus = CONNECTED Then
                        ' Values returned by the web service go to the device like the user messages.
                        If Not dev.SendMessages AndAlso String.Join("", dev.WebService.values) <> String.Empty Then
                            dev.UserMessages = String.Join(";", dev.WebService.values)
                            dev.SendMessages = True
                            ' The values are cleared so the same ones are not sent again on the
                            ' next tick.
                            For k As Integer = 0 To dev.WebService.values.Length - 1
                                dev.WebService.values(k) = String.Empty
                            Next
                        End If

                        If dev.SendMessages Then
                            ' The checksum of the text is appended to it. A tick that sends
                            ' messages sends no weight command.
                            dev.Network.Write(dev.UserMessages & dev.Network.Checksum(dev.UserMessages))
                            dev.SendMessages = False
                        ElseIf dev.Status = STATUS.ACTIVE Then
                            ' Connected devices that are not ACTIVE receive only messages, never
                            ' the weight command.
                            dev.Network.Write(My.GlobalSettings.CMD_WEIGHT)
                        End If
                    End If
                Catch ex As Exception
                    WriteLog(ex)
                End Try
            Next
        End SyncLock
    End Sub

    ''' <summary>One row per device and workstation, with the Status NetworkConnection reports.</summary>
    Private Sub Device_ConnectionChange(ByVal dev As DeviceList, ByVal connection As Integer)
        ' Set before the database work, so TimerPoll sees the new status even when the Connections
        ' update fails.
        dev.ConnectionStatus = connection
        SyncLock connectionsLock
            Try
                Dim table As New DataSetMain.ConnectionsDataTable
                Using adapter As New DataSetMainTableAdapters.ConnectionsTableAdapter
                    adapter.Fill(table)
                    For Each row As DataSetMain.ConnectionsRow In table
                        ' The first row for this device and this machine is updated; Return leaves
                        ' the Using, which disposes the adapter.
                        If row("Device").Equals(dev.ID) AndAlso row("Workstation").ToString = My.Computer.Name Then
                            row.Status = connection
                            adapter.Update(row)
                            Return
                        End If
                    Next
                    ' No matching row was found, so one is added.
                    adapter.Insert(dev.ID, connection, My.Computer.Name)
                End Using
            Catch ex As Exception
                WriteLog(ex)
            End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' A reply to the weight command: Progressive;Net;Tare;Code_1..Code_8;Platform;Pieces;Pmu;
    ''' Length;Width;Height;Volume, its checksum, EndOfText. Stored when Progressive is new.
    ''' </summary>
    Private Sub Device_DataReceived(ByVal dev As DeviceList, ByVal data As String)
        Try
            Dim reply As String = data.TrimEnd(dev.Network.EndOfText)
            ' The last two characters are the checksum, e.g. "5;1.2;0XY" gives record "5;1.2;0"
            ' and checksum "XY". A reply shorter than two characters throws and is logged.
            Dim record As String = reply.Substring(0, reply.Length - 2)
            If dev.Network.Checksum(record) <> reply.Substring(reply.Length - 2) Then
                WriteLog(New Exception(dev.Name & ": checksum error in """ & reply & """"))
                Return
            End If

            Dim fields() As String = record.Split(";"c)
            ' Val reads the leading number and gives 0 for text that is not numeric.
            Dim progressive As Integer = CInt(Val(fields(0)))
            ' The same Progressive is the device repeating its last weighing in reply to the poll,
            ' so nothing is stored.
            If progressive = dev.Progressive Then Return
            ' Progressive 0: the device (after a restart, say) has no weighing yet.
            If progressive = 0 Then dev.Progressive = 0 : Return

            ' The device weighs in its own unit; the database holds kilograms.
            Dim factor As Decimal = If(dev.UnitMeasure = UM.GR, 1000D, 1D)
            ' In grams, 1500 becomes 1.5 kg; any other unit is stored as it arrives.
            dev.Net = CDec(Val(fields(1))) / factor
            dev.Tare = CDec(Val(fields(2))) / factor
            ' Indices run up to 17, so a record with fewer than 18 fields throws, is logged and
            ' stores nothing.
            dev.Code_1 = fields(3)
            dev.Code_2 = fields(4)
            dev.Code_3 = fields(5)
            dev.Code_4 = fields(6)
            dev.Code_5 = fields(7)
            dev.Code_6 = fields(8)
            dev.Code_7 = fields(9)
            dev.Code_8 = fields(10)
            dev.Platform = CInt(Val(fields(11)))
            dev.Pieces = CDec(Val(fields(12)))
            dev.Pmu = CDec(Val(fields(13)))
            dev.Length = CDec(Val(fields(14)))
            dev.Width = CDec(Val(fields(15)))
            dev.Height = CDec(Val(fields(16)))
            dev.Volume = CDec(Val(fields(17)))

            Dim table As New DataSetMain.TransactionsDataTable
            Dim row As DataSetMain.TransactionsRow = table.NewTransactionsRow
            row.DateTime = Now
            row.Net = dev.Net
            row.Tare = dev.Tare
            row.Gross = dev.Net + dev.Tare
            row.Code_1 = dev.Code_1
            row.Code_2 = dev.Code_2
            row.Code_3 = dev.Code_3
            row.Code_4 = dev.Code_4
            row.Code_5 = dev.Code_5
            row.Code_6 = dev.Code_6
            row.Code_7 = dev.Code_7
            row.Code_8 = dev.Code_8
            row.Progressive = progressive
            row.Platform = dev.Platform
            row.Pieces = dev.Pieces
            row.Pmu = dev.Pmu
            row.Length = dev.Length
            row.Width = dev.Width
            row.Height = dev.Height
            row.Volume = dev.Volume
            row.Device = dev.Name
            row.Workstation = My.Computer.Name
            ' A failed download is logged and the weighing is stored without a snapshot.
            If My.GlobalSettings.EnableSnapshots AndAlso CheckUrlHttp(dev.SnapshotUrl) Then
                Try
                    Using client As New WebClient
                        row.Snapshot = client.DownloadData(dev.SnapshotUrl)
                    End Using
                Catch ex As Exception
                    WriteLog(ex)
                End Try
            End If
            table.AddTransactionsRow(row)
            Using adapter As New DataSetMainTableAdapters.TransactionsTableAdapter
                ' If the insert throws, dev.Progressive keeps its old value, so the same reply is
                ' tried again on the next poll.
                adapter.Update(table)
            End Using
            dev.Progressive = progressive

            ' The table holds only this row, so index 0 is the new weighing.
            WriteToFile(table.DefaultView(0))

            ' The raw fields, before any unit conversion, are copied up to the shorter of the two
            ' lengths.
            If dev.WebService.params.Length > 0 Then
                For k As Integer = 0 To Math.Min(fields.Length, dev.WebService.params.Length) - 1
                    dev.WebService.params(k) = fields(k)
                Next
                dev.WebService.active = True
            End If

            Dim userData As New DataSetMain.UserDataDataTable
            Using adapter As New DataSetMainTableAdapters.UserDataTableAdapter
                ' The first UserData row for Code_1 supplies twelve texts joined by ";"; null
                ' columns become "", and TimerPoll sends them on its next tick.
                adapter.Fill(userData, dev.Code_1)
            End Using
            If userData.Count > 0 Then
                Dim messages As New List(Of String)
                For Each column As String In {"Head_1", "Head_2", "Head_3", "Head_4", "Head_5", "Head_6", "Text_1", "Text_2", "Text_3", "Text_4", "Text_5", "Text_6"}
                    messages.Add(userData(0)(column).ToString)
                Next
                dev.UserMessages = String.Join(";", messages)
                dev.SendMessages = True
            End If
        Catch ex As Exception
            WriteLog(ex)
        End Try
    End Sub

End Class
