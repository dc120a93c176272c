Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports Xunit

''' <summary>
''' The LorroZo service as its Sub Main creates it, against the SQL Server stand-in and the device
''' stand-in (stubs/DeviceStandIn), each device on its own loopback address.
''' </summary>
Public Class LorroZoTests
    Implements IClassFixture(Of SqlServerStandIn), IDisposable

    ''' <summary>
    ''' Read only after the remote-database settings below are assigned. Every query, insert and
    ''' table cleanup in these tests goes through it.
    ''' </summary>
    Private ReadOnly connectionString As String
    ''' <summary>
    ''' AddDevice files each device under this name, and each stored weighing is expected to carry
    ''' it back in Workstation.
    ''' </summary>
    Private ReadOnly workstation As String = Environment.MachineName

    ''' <summary>
    ''' xUnit builds a new instance for each test while sharing the SqlServerStandIn fixture. So
    ''' this runs before every test, and each test starts from empty tables.
    ''' </summary>
    Public Sub New(database As SqlServerStandIn)
        ' Languages.Current is read later to format the expected export date, so the languages are
        ' set up before anything else.
        LorroZo.My.Languages.Initialize()
        ' The service reaches the stand-in through the shared-database settings.
        Dim settings = LorroZo.My.GlobalSettings
        settings.RemoteDatabaseEnabled = True
        ' The comma form is SQL Server's way of giving a TCP port with the host, here the port the
        ' fixture listens on.
        settings.RemoteDatabaseServer = "127.0.0.1," & database.Port
        settings.RemoteDatabaseName = "IXDEZO_DB"
        settings.RemoteDatabaseUser = "sa"
        settings.RemoteDatabasePassword = "sa"
        settings.ExportToFile = False
        connectionString = LorroZo.My.MySettings.Default.DatabaseConnectionString
        ' The row counts and progressive numbers in the assertions assume nothing is left from an
        ' earlier test, so all four tables are emptied.
        For Each table As String In {"Devices", "Connections", "Transactions", "UserData"}
            Scalar(connectionString, "DELETE FROM " & table)
        Next
        ' TestSupport.WriteWebServiceIni creates this file in the base directory for the export
        ' test; deleting it here makes every test start without it.
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebService.ini"))
    End Sub

    ''' <summary>Other tests of LorroZo's classes find the settings as they were.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test, because xUnit disposes each test class instance.
        LorroZo.My.GlobalSettings.Reset()
    End Sub

    ''' <summary>
    ''' Three weighings are queued and the first is expected to be dropped, so of progressives 1 to
    ''' 3 only 2 and 3 are stored. With unit 0, the sent 1500;200 is expected back as Net 1.5, Tare
    ''' 0.2 and Gross 1.7, their sum.
    ''' </summary>
    <Fact>
    Public Sub Start_ConnectsAndStoresNewWeighingsInKilograms_BadChecksumIsNotStored_StopDisconnects()
        ' The DeviceStandIn constructor returns only after the device printed LISTENING, so the
        ' device is up before the service starts.
        Using device As New DeviceStandIn("127.0.0.21", "!900;100;X", "1500;200;A1", "2500;300;A2")
            Dim id As Integer = AddDevice("Scale G", "127.0.0.21", 0)
            Dim service As New LorroZo.BraletixService
            ' OnStart takes one string array, so Invoke needs it wrapped as the single element of
            ' an Object array. Passed bare, the empty String array would count as zero arguments.
            Run(service, "OnStart", New Object() {New String() {}})
            Try
                ' Convert.ToString turns a Nothing or DBNull result into an empty string, so the
                ' poll keeps waiting instead of throwing before the Connections row exists.
                Assert.True(WaitUntil(Function() Convert.ToString(Scalar(connectionString, "SELECT Status FROM Connections WHERE Device = @p0 AND Workstation = @p1", id, workstation)) = "2"), "timed out")
                Assert.True(WaitUntil(Function() CInt(Scalar(connectionString, "SELECT COUNT(*) FROM Transactions")) = 2), "timed out")
            Finally
                ' Stopping inside Finally means a timed-out wait still stops the service before
                ' the device process is killed at the end of the Using block.
                Run(service, "OnStop")
            End Try

            Dim rows As DataTable = Query("SELECT Progressive, Net, Tare, Gross, Code_1, Device, Workstation FROM Transactions ORDER BY Progressive")
            ' Progressive 1 came with a wrong checksum.
            Assert.Equal({2, 3}, rows.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Progressive"))))
            ' Each row is flattened as Net, Tare, Gross, so 2500;300 gives 2.5, 0.3 and 2.8.
            ' Rounding to three places keeps floating-point storage noise out of the comparison.
            Assert.Equal({1.5, 0.2, 1.7, 2.5, 0.3, 2.8}, rows.Rows.Cast(Of DataRow).SelectMany(Function(r) {r("Net"), r("Tare"), r("Gross")}).Select(Function(v) Math.Round(CDbl(v), 3)))
            ' Code_1 comes from the weighing's third field, and Device from the name given to
            ' AddDevice.
            Assert.Equal({"A1", "Scale G", workstation}, {rows.Rows(0)("Code_1"), rows.Rows(0)("Device"), rows.Rows(0)("Workstation")})
            ' There is no workstation filter here, so every Connections row for the device must
            ' read 0 once the service has stopped.
            Assert.Equal(0, CInt(Scalar(connectionString, "SELECT Status FROM Connections WHERE Device = @p0", id)))
            ' The device process prints DISCONNECTED, so this checks the stop from the device's
            ' side as well.
            Assert.True(device.WaitFor("DISCONNECTED"))
        End Using
    End Sub

    <Fact>
    Public Sub StoredWeighing_IsExported_GoesToTheWebService_AndMessagesReachTheDevice()
        ' A new folder for each run, named with the hyphen-free Guid form, keeps export files from
        ' other runs out of the checks.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "lorrozo-export-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim settings = LorroZo.My.GlobalSettings
        settings.ExportToFile = True
        settings.ExportDirectory = folder
        settings.ExportFileNameMode = 6   ' named by Code_1
        settings.ExportExtension = 0      ' .csv
        settings.ExportDelimiter = 3      ' ;
        settings.CurrentSeparator = 1     ' .
        ' The same port goes into the ini file and into the HttpListener prefix, so the service's
        ' request reaches this listener.
        Dim port As Integer = TestSupport.FreePort()
        TestSupport.WriteWebServiceIni(port)
        ' C1 matches the third field of the device's weighing. Lot and Ready reappear in the
        ' device message checked below.
        Scalar(connectionString, "INSERT INTO UserData (Code, Head_1, Text_1) VALUES (@p0, @p1, @p2)", "C1", "Lot", "Ready")

        Using listener As New HttpListener(), device As New DeviceStandIn("127.0.0.22", "12.5;0.5;C1")
            ' HttpListener prefixes must end with a slash.
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            ' With unit 1, unlike unit 0 in the first test, 12.5 and 0.5 are expected to be kept
            ' as sent.
            AddDevice("Scale K", "127.0.0.22", 1)
            Dim service As New LorroZo.BraletixService
            Run(service, "OnStart", New Object() {New String() {}})
            Try
                ' The reply's fields in order fill the request: Progressive, Net, Tare.
                Dim pending = listener.GetContextAsync()
                Assert.True(pending.Wait(20000), "no request reached the listener")
                Dim context As HttpListenerContext = pending.Result
                ' code=1 is Progressive 1, the device's only weighing.
                Assert.Equal("/weigh?code=1", context.Request.RawUrl)
                Using reader As New StreamReader(context.Request.InputStream)
                    Assert.Equal("net=12.5;tare=0.5", reader.ReadToEnd())
                End Using
                ' The device is later expected to receive this answer's value and bracketed word
                ' as 12.5;stable.
                Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("OK" & vbCrLf & "W=12.5kg (stable)")
                context.Response.OutputStream.Write(answer, 0, answer.Length)
                ' Closing the response sends it and ends the service's request.
                context.Response.Close()

                ' WaitFor matches by prefix. The expected message is Lot, five empty fields,
                ' Ready, then five more empty fields.
                Assert.True(device.WaitFor("MESSAGE Lot;;;;;;Ready;;;;;"), "UserData message")
                Assert.True(device.WaitFor("MESSAGE 12.5;stable"), "web service values")
                ' The name C1.csv follows from naming by Code_1 with extension 0.
                Dim line As String = File.ReadAllText(Path.Combine(folder, "C1.csv"))
                ' Gross 13 is 12.5 + 0.5, written with the '.' separator. Contains leaves the
                ' fields before Net unchecked.
                Assert.Contains(";12.5;0.5;13;C1;;;;;;;;1;0;0;0;Scale K;" & workstation & Environment.NewLine, line)
            Finally
                Run(service, "OnStop")
                settings.ExportToFile = False
                File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebService.ini"))
                Directory.Delete(folder, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Restart_WithTheDeviceHoldingItsWeighing_StoresNoSecondRow_NewWeighingIsStored()
        Using device As New DeviceStandIn("127.0.0.23", "1500;200;A1")
            AddDevice("Scale R", "127.0.0.23", 0)
            Dim service As New LorroZo.BraletixService
            Run(service, "OnStart", New Object() {New String() {}})
            Assert.True(WaitUntil(Function() CInt(Scalar(connectionString, "SELECT COUNT(*) FROM Transactions")) = 1), "timed out")
            Run(service, "OnStop")
            ' A fresh service object, started in the same way, as after a restart.
            service = New LorroZo.BraletixService
            Run(service, "OnStart", New Object() {New String() {}})
            Try
                ' Polled every second, the device still answers Progressive 1.
                Assert.False(WaitUntil(Function() CInt(Scalar(connectionString, "SELECT COUNT(*) FROM Transactions")) > 1, 5), "stored twice")
                ' Written to the device's standard input, this becomes its next weighing,
                ' Progressive 2.
                device.Add("2500;300;A2")
                Assert.True(WaitUntil(Function() CInt(Scalar(connectionString, "SELECT COUNT(*) FROM Transactions")) = 2), "timed out")
            Finally
                Run(service, "OnStop")
            End Try
            ' Ordering by ID gives insertion order: the first run's row, then the new one.
            Assert.Equal({1, 2}, Query("SELECT Progressive FROM Transactions ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Progressive"))))
        End Using
    End Sub

    <Fact>
    Public Sub WeighingExportedAfterAReconnect_HasItsDateInTheSameFormAsOneBeforeIt()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "lorrozo-export-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        LorroZo.My.GlobalSettings.ExportToFile = True
        LorroZo.My.GlobalSettings.ExportDirectory = folder
        Dim csv As String = Path.Combine(folder, "WEIGHTS.csv")
        ' There is no Using block here because the device is replaced midway; Finally disposes
        ' whichever process is current.
        Dim device As New DeviceStandIn("127.0.0.24", "1500;200;A1")
        AddDevice("Scale D", "127.0.0.24", 0)
        Dim service As New LorroZo.BraletixService
        Run(service, "OnStart", New Object() {New String() {}})
        Try
            Assert.True(WaitUntil(Function() File.Exists(csv)), "timed out")
            ' The device drops and comes back still holding weighing 1, then weighs again.
            device.Dispose()
            ' The same address lets the service reconnect. The repeated 1500;200;A1 must add no
            ' line; only 2500;300;A2 does.
            device = New DeviceStandIn("127.0.0.24", "1500;200;A1", "2500;300;A2")
            Assert.True(WaitUntil(Function() File.ReadAllLines(csv).Length = 2), "timed out")
        Finally
            Run(service, "OnStop")
            device.Dispose()
        End Try
        ' "d" is the short date pattern of the current language's culture. Lines written before
        ' and after the reconnect must both start with it.
        Dim today As String = Date.Today.ToString("d", New Globalization.CultureInfo(LorroZo.My.Languages.Current.Code))
        Assert.All(File.ReadAllLines(csv), Sub(line) Assert.StartsWith(today, line))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub DeviceLink_TwoWritesWhileAReplyIsHandled_BothReachTheDevice()
        Dim network As New LorroZo.NetworkConnection
        ' Each reply holds the reading side for a second.
        AddHandler network.DataReceived, Sub(source, data) Thread.Sleep(1000)
        Using device As New DeviceStandIn("127.0.0.25")
            network.Connect("127.0.0.25")
            Assert.True(WaitUntil(Function() network.Status = 2), "timed out")
            ' The reply keeps the reader busy, as storing a weighing does, while two commands are written.
            network.Write("M")
            ' Half a second gives the device's reply to M time to arrive, so the two writes land
            ' while the handler is still sleeping.
            Thread.Sleep(500)
            network.Write("FIRST")
            network.Write("SECOND")
            Assert.True(device.WaitFor("MESSAGE FIRST") AndAlso device.WaitFor("MESSAGE SECOND"), "a command was lost")
            network.Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub DeviceLink_LostWhileConnected_HasItsSocketClosed()
        Dim network As New LorroZo.NetworkConnection
        Dim client As Sockets.TcpClient
        Using device As New DeviceStandIn("127.0.0.25")
            network.Connect("127.0.0.25")
            Assert.True(WaitUntil(Function() network.Status = 2), "timed out")
            ' The private field is read by reflection, keeping a reference to the socket after the
            ' device is gone.
            client = CType(GetType(LorroZo.NetworkConnection).GetField("tcpServer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(network), Sockets.TcpClient)
        End Using
        ' The device is gone: a command finds the link lost, and the reader ends and closes the socket.
        Assert.True(WaitUntil(Function()
                                  ' Writing only while the status is still 2 gives the link a
                                  ' write that meets the lost device. The wait ends when the
                                  ' TcpClient's Client becomes Nothing.
                                  If network.Status = 2 Then network.Write("M")
                                  Return client.Client Is Nothing
                              End Function, 15), "socket left open")
    End Sub

    <Fact>
    Public Sub TwoRecordsUploadedToTheSameFile_OneUploadAtATime_TheSecondHoldsBoth()
        Dim port As Integer = TestSupport.FreePort()
        LorroZo.My.GlobalSettings.ExportToFile = True
        ' An http address in place of a folder sends the export to this listener.
        LorroZo.My.GlobalSettings.ExportDirectory = "http://127.0.0.1:" & port
        ' Called after the settings change, and again in Finally, so ExportToFile works with the
        ' current values.
        LorroZo.ExportToFile.LoadExportSettings()
        Dim table As New LorroZo.DataSetMain.TransactionsDataTable
        ' Rows.Add() with no values returns the new row, and only its Code_1 is set.
        table.Rows.Add()("Code_1") = "FIRST"
        table.Rows.Add()("Code_1") = "SECOND"
        Using listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Try
                LorroZo.ExportToFile.WriteToFile(table.DefaultView(0))
                Dim first = listener.GetContextAsync()
                Assert.True(first.Wait(20000), "timed out")
                ' The second record comes while the first upload waits for its answer.
                LorroZo.ExportToFile.WriteToFile(table.DefaultView(1))
                Dim second = listener.GetContextAsync()
                ' A request arriving within a second, while the first is still unanswered, would
                ' mean two uploads at once.
                Assert.False(second.Wait(1000), "the file was uploaded twice at once")
                ' Answering the first upload lets the second one go out.
                first.Result.Response.Close()
                Assert.True(second.Wait(20000), "the second record was not uploaded")
                Using reader As New StreamReader(second.Result.Request.InputStream)
                    ' FIRST on one line and SECOND on a later one: the second upload sends the
                    ' whole file, with both records in order.
                    Assert.Matches("FIRST[^\n]*\n[^\n]*SECOND", reader.ReadToEnd())
                End Using
                second.Result.Response.Close()
            Finally
                LorroZo.My.GlobalSettings.ExportToFile = False
                LorroZo.ExportToFile.LoadExportSettings()
                Directory.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Uploaded Files"), True)
            End Try
        End Using
    End Sub

    ''' <summary>OnStart and OnStop as the service manager calls them.</summary>
    Private Shared Sub Run(service As LorroZo.BraletixService, name As String, Optional args As Object() = Nothing)
        ' OnStart and OnStop are protected, so they are found by reflection. OnStop takes no
        ' arguments, which leaves args as Nothing.
        service.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(service, args)
    End Sub

    Private Function AddDevice(name As String, ip As String, unit As Integer) As Integer
        ' SCOPE_IDENTITY returns the new ID as a decimal, hence the CInt.
        Return CInt(Scalar(connectionString, "INSERT INTO Devices (Name, IP, UM, Status, Workstation, SnapshotUrl) VALUES (@p0, @p1, @p2, 2, @p3, ''); SELECT SCOPE_IDENTITY()", name, ip, unit, workstation))
    End Function

    Private Function Query(text As String, ParamArray values() As Object) As DataTable
        Using connection As New SqlConnection(connectionString), command As New SqlCommand(text, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable
            connection.Open()
            Using reader = command.ExecuteReader()
                table.Load(reader)
            End Using
            Return table
        End Using
    End Function

    ''' <summary>stubs/DeviceStandIn run as a process, its printed lines kept.</summary>
    Private Class DeviceStandIn
        Implements IDisposable

        ''' <summary>
        ''' Filled on the process's output-reading thread and read by WaitFor on the test thread, so
        ''' both lock it.
        ''' </summary>
        Private ReadOnly lines As New List(Of String)
        Private ReadOnly process As Process

        ''' <summary>
        ''' Each weighing is quoted separately: {"1500;200;A1", "2500;300;A2"} becomes "1500;200;A1"
        ''' "2500;300;A2" after the address.
        ''' </summary>
        Public Sub New(address As String, ParamArray weighings() As String)
            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe") &
                                             """ --address " & address & " """ & String.Join(""" """, weighings) & """") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = True}
            process = Process.Start(info)
            ' The handler is attached before BeginOutputReadLine, so no line is missed. A Nothing
            ' line marks the end of output and is not kept.
            AddHandler process.OutputDataReceived, Sub(sender, e)
                                                       SyncLock lines
                                                           If e.Data IsNot Nothing Then lines.Add(e.Data)
                                                       End SyncLock
                                                   End Sub
            process.BeginOutputReadLine()
            Assert.True(WaitFor("LISTENING"), "device stand-in did not start")
        End Sub

        Public Function WaitFor(text As String) As Boolean
            ' Lines are never removed, so a line printed earlier still satisfies a later call.
            ' Matching is by prefix, with 100 ms polls for up to 20 seconds.
            Dim deadline As Date = Now.AddSeconds(20)
            Do While Now < deadline
                SyncLock lines
                    If lines.Any(Function(l) l.StartsWith(text)) Then Return True
                End SyncLock
                Thread.Sleep(100)
            Loop
            Return False
        End Function

        ''' <summary>One more weighing, as a line typed on its standard input.</summary>
        Public Sub Add(weighing As String)
            process.StandardInput.WriteLine(weighing)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Waiting for the exit before returning lets a new DeviceStandIn take the same
            ' address, as the reconnect test does.
            process.Kill()
            process.WaitForExit()
        End Sub
    End Class

End Class
