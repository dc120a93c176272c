Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Security.Principal
Imports System.Threading
Imports NET_Finder
Imports Xunit
Imports Xunit.Abstractions

''' <summary>
''' NETFinder's jobs through its own MyApplication, FormMain, DeviceFinder, DirectPrinter,
''' TrueTypeFontInstaller and Translator, with the settings of the README's start command: windir,
''' WINSPOOL_DIR (stubs/winapi) and BROWSER, and the CUPS queue PDF that .ci/run sets up.
''' </summary>
Public Class NETFinderTests

    ''' <summary>
    ''' xUnit's per-test output, used here to log what the search printed.
    ''' </summary>
    Private ReadOnly output As ITestOutputHelper
    ''' <summary>
    ''' Set as windir, so font files and win.ini are expected under this folder.
    ''' </summary>
    Private Shared ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "netfinder-tests")
    ''' <summary>
    ''' Set as WINSPOOL_DIR; print jobs are expected here as PDF-*.prn files.
    ''' </summary>
    Private Shared ReadOnly Spool As String = Path.Combine(Work, "spool")
    ''' <summary>
    ''' The printer and copies settings are saved between tests, so each test that prints sets them
    ''' first.
    ''' </summary>
    Private Shared ReadOnly Settings As NET_Finder.My.MySettings = NET_Finder.My.MySettings.Default

    ''' <summary>
    ''' Runs before each test. The spool is emptied so the job checks see only this test's files.
    ''' </summary>
    Public Sub New(output As ITestOutputHelper)
        Me.output = output
        Directory.CreateDirectory(Spool)
        For Each job As String In Directory.GetFiles(Spool)
            File.Delete(job)
        Next
        ' Environment variables are process-wide, so every later test and started program sees
        ' these values.
        Environment.SetEnvironmentVariable("windir", Work)
        Environment.SetEnvironmentVariable("WINSPOOL_DIR", Spool)
    End Sub

    ''' <summary>The main window as MyApplication shows it to a Windows administrator.</summary>
    Private Shared Function ShowForm(Optional user As IPrincipal = Nothing) As FormMain
        ' With no user given, the current Windows identity is used; the non-administrator test
        ' passes a GenericPrincipal without roles.
        Thread.CurrentPrincipal = If(user, New WindowsPrincipal(WindowsIdentity.GetCurrent()))
        ' The dictionary is loaded only when empty; the start test clears it so it is rebuilt for
        ' each culture.
        If Translator.tr.Count = 0 Then Translator.SetDictionary()
        Dim form As New FormMain()
        form.Show()
        ' DoEvents runs the messages queued by Show before the test acts on the form.
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>A device row, as DeviceFinder's DeviceFound event adds it.</summary>
    Private Shared Sub AddDevice(form As FormMain, address As String, mac As String, model As String, type As String)
        ' DeviceFound is private. Its five arguments are address, MAC, model, type and an empty
        ' last value.
        GetType(FormMain).GetMethod("DeviceFound", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {address, mac, model, type, ""})
    End Sub

    ''' <summary>Raises a control's event as a mouse action does (its protected OnXxx method).</summary>
    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        ' The lookup uses the name and the exact runtime type of e, which selects, for example,
        ' OnMouseClick(MouseEventArgs) among the protected methods.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' The command runs from a script file under /bin/sh, with stderr merged into the output. A
    ''' nonzero exit makes the result start with FAILED.
    ''' </summary>
    Private Shared Function Sh(command As String) As String
        Dim script As String = Path.Combine(Work, "command.sh")
        File.WriteAllText(script, command & " 2>&1" & vbLf)
        Dim p As Process = Process.Start(New ProcessStartInfo("/bin/sh", script) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Output is read to the end before waiting, so a command with much output cannot stall on
        ' a full pipe.
        Dim text As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return If(p.ExitCode = 0, text, "FAILED " & text)
    End Function

    <Fact>
    Public Sub Start_TwiceInItalianThenEnglish_InstallsTheFontsAndListsTheInterfaces()
        ' Each pass clears the dictionary and sets the culture first, so the second start
        ' translates anew.
        For Each culture As String In {"it-IT", "en-US"}
            Translator.tr.Clear()
            Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
            Dim shown As New List(Of String)
            ' MyApplication.Run blocks until its form closes, so this timer, polling every 200 ms,
            ' reads the window's texts and then closes it.
            Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim form = Application.OpenForms.OfType(Of FormMain)().LastOrDefault()
                                       If form Is Nothing Then Return
                                       timer.Stop()
                                       shown.Add(form.LblTitleNetworks.Text)
                                       shown.Add(form.BtnSearch.Text)
                                       shown.AddRange(form.DataGridNetworks.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                                       form.Close()
                                   End Sub
            timer.Start()
            ' Call is needed because a statement cannot begin with New.
            Call New NET_Finder.My.MyApplication().Run({})
            timer.Dispose()
            Dim italian As Boolean = culture = "it-IT"
            Assert.Equal(If(italian, "Interfacce di rete:", "Network interfaces:"), shown(0))
            Assert.Equal(If(italian, " Cerca dispositivi", " Search devices"), shown(1))
            Assert.Contains(shown, Function(row) row.StartsWith(If(italian, "Nome: ", "Name: ")))
        Next
        Assert.False(Settings.NewVersion)
        Assert.True(File.Exists(Path.Combine(Work, "fonts", "Century Gothic Normal.ttf")))
        Assert.True(File.Exists(Path.Combine(Work, "fonts", "Century Gothic Bold.ttf")))
        ' The win.ini entry names the bold file with a backslash path under windir.
        Assert.Contains("Century Gothic (TrueType)=" & Work & "\fonts\Century Gothic Bold.ttf", File.ReadAllLines(Path.Combine(Work, "win.ini")))
        Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), "Century Gothic Normal.ttf")))
    End Sub

    <Fact>
    Public Sub Search_InNetworkNamespaces_ListsTheFourStandInDevices()
        ' PID modulo 100000 keeps names distinct per test process and short: nfdev plus five
        ' digits plus 0 is 11 characters, within Linux's 15-character interface name limit.
        Dim id As Integer = Process.GetCurrentProcess().Id Mod 100000
        Dim pc As String = "nfpc" & id, dev As String = "nfdev" & id
        ' The first namespace is created alone, so missing root rights show before anything else
        ' is built.
        Dim refused As String = Sh("ip netns add " & pc)
        If refused.StartsWith("FAILED") Then Assert.Fail("ip netns is refused here (run as root), and the search may only run inside namespaces: " & refused)
        Dim standIn As Process = Nothing
        Try
            ' The veth pair, the devices' four addresses, broadcast routes and this PC's name for DNS;
            ' a second pair stays down: one end with the MAC of the active adapter, one with its own.
            Assert.DoesNotContain("FAILED", Sh(String.Join(" && ", {
                "ip netns add " & dev, "ip link add " & pc & "0 type veth peer name " & dev & "0",
                "ip link set " & pc & "0 netns " & pc, "ip link set " & dev & "0 netns " & dev,
                "ip -n " & pc & " addr add 10.77.0.1/24 dev " & pc & "0",
                "for a in 11 12 13 14; do ip -n " & dev & " addr add 10.77.0.$a/24 dev " & dev & "0; done",
                "ip -n " & pc & " link set lo up", "ip -n " & pc & " link set " & pc & "0 up", "ip -n " & dev & " link set " & dev & "0 up",
                "ip -n " & pc & " route add 255.255.255.255 dev " & pc & "0", "ip -n " & dev & " route add 255.255.255.255 dev " & dev & "0",
                "ip -n " & pc & " link add " & pc & "d type veth peer name " & pc & "e",
                "ip -n " & pc & " link set " & pc & "d address $(ip netns exec " & pc & " cat /sys/class/net/" & pc & "0/address)",
                "mkdir -p /etc/netns/" & pc, "printf '127.0.0.1 localhost\n10.77.0.1 %s\n' $(hostname) > /etc/netns/" & pc & "/hosts"})))
            Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
            ' Discovery.exe runs in the devices' namespace with four devices, each given as
            ' name=address,MAC.
            standIn = Process.Start(New ProcessStartInfo("ip", "netns exec " & dev & " mono " & Path.Combine(bin, "Discovery.exe") &
                " usrwifi=10.77.0.11,AC:CF:23:00:00:01 usreth=10.77.0.12,D8:B0:4C:00:00:02 sael=10.77.0.13,00:04:A3:00:00:03 digi=10.77.0.14,00:40:9D:00:00:04") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' The search starts only after this program prints ready.
            Assert.Equal("ready", standIn.StandardOutput.ReadLine())

            ' The search runs in the PC's namespace, and empty lines are dropped.
            Dim lines As String() = Sh("ip netns exec " & pc & " mono " & Path.Combine(bin, "NETFinderSearch.exe")).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            output.WriteLine(String.Join(vbLf, lines))
            ' The row format is item, address, MAC, model, and whether the wifi cell holds a
            ' value; only the first device is expected with True.
            Assert.Equal({"ROW|1|10.77.0.11|AC:CF:23:00:00:01|USR|True", "ROW|2|10.77.0.12|D8:B0:4C:00:00:02|USR|False",
                          "ROW|3|10.77.0.13|00:04:A3:00:00:03|SAEL|False", "ROW|4|10.77.0.14|00:40:9D:00:00:04|DIGI|False"},
                         lines.Where(Function(l) l.StartsWith("ROW|")))
            ' The label text is exact, spacing included.
            Assert.Contains("COUNT|4  devices found . . .", lines)
            ' Substring(9) drops "PROGRESS|". Equal bar and border widths mean the progress bar
            ' ended full.
            Dim bar As String() = lines.Single(Function(l) l.StartsWith("PROGRESS|")).Substring(9).Split("/"c)
            Assert.Equal(bar(1), bar(0))
            ' The PC end of the active veth pair, listed by its address.
            Assert.Contains("NET|IP Address: 10.77.0.1", lines)
            ' Of the down pair, the end with its own MAC is listed, and the end copying the active
            ' adapter's MAC is not.
            Assert.Contains("NET|" & pc & "e", lines)
            Assert.DoesNotContain("NET|" & pc & "d", lines)
        Finally
            ' Cleanup runs on failure too, removing both namespaces and the hosts file.
            If standIn IsNot Nothing Then standIn.Kill()
            Sh("ip netns del " & pc & "; ip netns del " & dev & "; rm -rf /etc/netns/" & pc)
        End Try
    End Sub

    <Fact>
    Public Sub WebPage_DoubleClickOnADevice_OpensItInTheBrowser_ButASaelOnlyBeeps()
        Dim log As String = Path.Combine(Work, "browser.log")
        Dim browser As String = Path.Combine(Work, "browser.sh")
        File.Delete(log)
        ' The browser script appends its first argument to the log, so each page opened leaves one
        ' line.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> " & log & vbLf)
        Sh("chmod +x " & browser)
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Dim form As FormMain = ShowForm()
        ' Row 0 is the device the test expects only to beep, and row 1 the one whose page opens.
        AddDevice(form, "10.77.0.13", "00:04:A3:00:00:03", "SAEL", "Ethernet")
        AddDevice(form, "10.77.0.11", "AC:CF:23:00:00:01", "USR", "WiFi")
        Raise(form.DataGridDevices, "OnCellDoubleClick", New DataGridViewCellEventArgs(form.ColumnAddress.Index, 0))
        Raise(form.DataGridDevices, "OnCellDoubleClick", New DataGridViewCellEventArgs(form.ColumnAddress.Index, 1))
        Dim deadline As Date = Now.AddSeconds(20)
        Do Until File.Exists(log) OrElse Now > deadline
            Thread.Sleep(100)
        Loop
        ' Half a second more, so a late second opening would still reach the log.
        Thread.Sleep(500)
        form.Close()
        Assert.Equal({"http://10.77.0.11"}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub PrinterChoice_RightClickInThePrintColumn_OpensTheMenuWhoseItemChangesTheSavedPrinter()
        Settings.Printer = "PDF"
        Settings.Copies = 1
        Dim form As FormMain = ShowForm()
        AddDevice(form, "10.77.0.12", "D8:B0:4C:00:00:02", "USR", "Ethernet")
        ' The print-column cell of row 0; the click lands 5 pixels inside it.
        Dim cell As Rectangle = form.DataGridDevices.GetCellDisplayRectangle(form.ColumnPrint.Index, 0, False)
        Raise(form.DataGridDevices, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, cell.X + 5, cell.Y + 5, 0))
        Assert.True(form.PrinterContextMenu.Visible)
        ' BtnPrinter shows a dialog modally and blocks, so this timer finds it as the last open
        ' form that is not FormMain.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) Not TypeOf f Is FormMain)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   ' Breadth-first walk: each control's children are appended to
                                   ' the list, and the index loop exits once it reaches the end.
                                   Dim controls As New List(Of Control) From {dialog}
                                   For i As Integer = 0 To Integer.MaxValue
                                       If i >= controls.Count Then Exit For
                                       controls.AddRange(controls(i).Controls.Cast(Of Control)())
                                   Next
                                   controls.OfType(Of ComboBox)().First().SelectedItem = "PDF"
                                   controls.OfType(Of NumericUpDown)().First().Value = 3
                                   controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                               End Sub
        timer.Start()
        form.BtnPrinter.PerformClick()
        timer.Dispose()
        form.Close()
        ' Reload reads the stored settings again, so the asserts check what was saved rather than
        ' values held in memory.
        Settings.Reload()
        Assert.Equal("PDF", Settings.Printer)
        Assert.Equal(3, Settings.Copies)
    End Sub

    <Fact>
    Public Sub MacLabel_PrintCell_SendsTheEplBytesToThePrinterOncePerCopy()
        ' The PDF queue must be among the installed printers.
        Assert.Contains("PDF", Printing.PrinterSettings.InstalledPrinters.Cast(Of String)())
        Settings.Printer = "PDF"
        Settings.Copies = 2
        Dim form As FormMain = ShowForm()
        AddDevice(form, "10.77.0.12", "D8:B0:4C:00:00:02", "USR", "Ethernet")
        ' A left click in row 0's print cell prints the MAC label; with Copies 2, two jobs are
        ' expected.
        Raise(form.DataGridDevices, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(form.ColumnPrint.Index, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
        form.Close()
        Dim label As String = vbCrLf & "N" & vbCrLf & "A36,5,0,2,1,1,N,""Model: IXDEZO-USR""" & vbCrLf & "X28,28,1,326,77" & vbCrLf &
            "X34,34,2,320,71" & vbCrLf & "A46,46,0,2,1,1,N,""MAC: D8:B0:4C:00:00:02""" & vbCrLf & "P1" & vbCrLf
        ' DirectPrinter also sends a label file that another reader holds open, and a label text whose
        ' è takes two bytes in the ANSI code page (UTF-8 under Mono in a UTF-8 locale, as LANG=C.UTF-8).
        Dim labelFile As String = Path.Combine(Work, "label.epl")
        File.WriteAllText(labelFile, label)
        ' The open FileStream holds the file as another reader while it is sent.
        Using reader As FileStream = File.OpenRead(labelFile)
            Assert.True(DirectPrinter.SendFileToPrinter("PDF", labelFile))
        End Using
        Assert.True(DirectPrinter.SendStringToPrinter("PDF", label.Replace("USR", "USR è")))
        ' Sorted by file name, the jobs are expected as the click's two copies, the file, then the
        ' string.
        Assert.Equal({label, label, label, label.Replace("USR", "USR è")}, Directory.GetFiles(Spool, "PDF-*.prn").OrderBy(Function(job) job).Select(Function(job) File.ReadAllText(job)))
    End Sub

    <Fact>
    Public Sub Window_DragsByItsTitle_StopsOnLeave_Minimizes_Closes()
        ' Minimizing is a window manager's work: a small one (twm) runs for this test.
        File.WriteAllText(Path.Combine(Work, "twmrc"), "RandomPlacement" & vbLf & "NoTitle" & vbLf)
        ' Started without a shell, so Kill ends the window manager itself.
        Dim wm As Process = Process.Start(New ProcessStartInfo("twm", "-f " & Path.Combine(Work, "twmrc")) With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            ' One second for the window manager to come up before the form is shown.
            Thread.Sleep(1000)
            Dim form As FormMain = ShowForm()
            Dim start As Point = form.Location
            ' Mouse down at (5,7) followed by a move to (45,37) is expected to move the form by
            ' (40,30). Cursor.Position is set to match the move.
            Raise(form.LblTitle, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 7, 0))
            Cursor.Position = form.LblTitle.PointToScreen(New Point(45, 37))
            Raise(form.LblTitle, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 45, 37, 0))
            Assert.Equal(New Point(start.X + 40, start.Y + 30), form.Location)
            ' After leaving the title, a further 50-pixel move must leave the form where it is.
            Raise(form.LblTitle, "OnMouseLeave", EventArgs.Empty)
            Cursor.Position = New Point(Cursor.Position.X + 50, Cursor.Position.Y)
            Raise(form.LblTitle, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 95, 37, 0))
            Assert.Equal(New Point(start.X + 40, start.Y + 30), form.Location)
            ' Mono reads a minimized state only from EWMH window managers; twm's shows in WM_STATE.
            form.BtnMinimize.PerformClick()
            Dim deadline As Date = Now.AddSeconds(10)
            ' DoEvents lets the minimize be processed while xprop, finding the window by its
            ' title, is polled for up to 10 seconds.
            Do Until Sh("xprop -name '" & form.Text & "' WM_STATE").Contains("Iconic") OrElse Now > deadline
                Application.DoEvents()
            Loop
            Assert.Contains("window state: Iconic", Sh("xprop -name '" & form.Text & "' WM_STATE"))
            form.BtnClose.PerformClick()
            ' Clicking close is expected to dispose the form.
            Assert.True(form.IsDisposed)
        Finally
            wm.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub NonAdministrator_GetsNeitherWebPagesNorLabels()
        Settings.Printer = "PDF"
        Settings.Copies = 1
        Dim log As String = Path.Combine(Work, "browser.log")
        File.Delete(log)
        ' A principal with no roles: not an administrator.
        Dim form As FormMain = ShowForm(New GenericPrincipal(New GenericIdentity("user"), {}))
        AddDevice(form, "10.77.0.12", "D8:B0:4C:00:00:02", "USR", "Ethernet")
        ' The same print click and address double-click as in the administrator tests; neither may
        ' print a label or open a page.
        Raise(form.DataGridDevices, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(form.ColumnPrint.Index, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
        Raise(form.DataGridDevices, "OnCellDoubleClick", New DataGridViewCellEventArgs(form.ColumnAddress.Index, 0))
        Assert.False(form.ColumnPrint.Visible)
        Assert.False(form.LblOpenWebServer.Visible)
        form.Close()
        ' 1.5 seconds for any print job or browser launch to show up before the empty checks.
        Thread.Sleep(1500)
        Assert.Empty(Directory.GetFiles(Spool))
        Assert.False(File.Exists(log))
    End Sub

End Class
