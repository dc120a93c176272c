' Builds a borderless-style main window that lists the machine's network interfaces and the
' devices a DeviceFinder reports. It can print a device's MAC label to a raw printer or open the
' device's web page. FormMain_Load must run first: it sets the administrator flag, loads the saved
' printer and copy count, and attaches the finder's DeviceFound, ProgressChanged and
' SearchCompleted handlers. Afterwards the Search button drives the cycle. FinderStart rebuilds
' the interface list and starts the finder, FinderRun clears and fills the progress bar,
' DeviceFound appends rows, and FinderEnds restores the button. The fields printer and copies are
' shared by the printer dialog, the label printing and My.Settings.
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports System.Text

Public Class FormMain
    ''' <summary>
    ''' Offset from the mouse cursor to the form's origin while a drag is in progress; Point.Empty
    ''' means no drag is active.
    ''' </summary>
    Private diffPos As Point = Point.Empty
    ''' <summary>
    ''' Number of times each label is sent to the printer; it comes from My.Settings and is updated
    ''' by the printer dialog.
    ''' </summary>
    Private copies As Integer
    ''' <summary>
    ''' Name of the chosen printer; it is blanked when the saved name is no longer installed.
    ''' </summary>
    Private printer As String

    Private finder As DeviceFinder
    ''' <summary>
    ''' True only for members of the Administrator role; this gates label printing, opening web
    ''' pages and the wider layout.
    ''' </summary>
    Private advanced_options As Boolean

    Private Sub InitializeComponents()
        ' Form title
        Me.Text = My.Application.Info.Title
        ' Set the form heading
        Me.LblTitle.Text = Me.Text & "  " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        If advanced_options = True Then
            ' Make interface wider
            Me.Width += 40
            ' Print MAC-address possibilities
            Me.ColumnPrint.Visible = True
        End If

        ' Reset GUI
        Me.PnlProgress.Width = 0
        Me.DataGridDevices.Rows.Clear()
        Me.DataGridNetworks.Rows.Clear()
        ' Translate text on the interface
        Me.LblTitleNetworks.Text = Translator.tr("Network interfaces") & ":"
        Me.BtnSearch.Text = " " & Translator.tr("Search devices")
        Me.LblNumDevices.Text = Translator.tr("No devices found") & " . . ."
        Me.LblOpenWebServer.Text = Translator.tr("Double click to open web interface") & " . . ."
        Me.BtnPrinter.Text = Translator.tr("Select default printer") & "..."
    End Sub


    ' MAIN: component controls
    Private Sub FormMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Update scroll bar for the list of networks
        If Me.DataGridNetworks.Rows.Count > Me.DataGridNetworks.DisplayedRowCount(False) Then
            ' The networks grid is enabled only when its rows overflow the visible area, so it can
            ' scroll. DisplayedRowCount(False) counts only fully visible rows.
            Me.DataGridNetworks.Enabled = True
        Else
            Me.DataGridNetworks.Enabled = False
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub BtnMinimize_Click(sender As Object, e As EventArgs) Handles BtnMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        FinderStart()
    End Sub

    Private Sub BtnPrinter_Click(sender As Object, e As EventArgs) Handles BtnPrinter.Click
        PrinterSettings()
    End Sub

    ' FORM: mouse control
    Private Sub Form_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, PnlLeft.MouseDown, PnlNetworks.MouseDown, DataGridDevices.MouseDown, DataGridNetworks.MouseDown, LblTitleNetworks.MouseDown, LblNumDevices.MouseDown, LblTitle.MouseDown, LblOpenWebServer.MouseDown, PnlProgressBorder.MouseDown, PnlProgress.MouseDown, PnlIcon.MouseDown
        ' The sender is always one of the controls listed in Handles, so the cast to Control
        ' holds.
        Dim c As Control
        c = sender
        ' Adds the control's position within the form to the click point inside the control, then
        ' negates the result. For example, a control 10,20 from the form origin clicked at 5,5
        ' gives diffPos (-15,-25); the cursor at screen 400,300 then puts the form at 385,275.
        Me.diffPos = New Point(-e.X - (c.PointToScreen(Point.Empty).X - Me.PointToScreen(Point.Empty).X), -e.Y - (c.PointToScreen(Point.Empty).Y - Me.PointToScreen(Point.Empty).Y))
    End Sub

    Private Sub Form_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave, PnlLeft.MouseLeave, PnlNetworks.MouseLeave, DataGridDevices.MouseLeave, DataGridNetworks.MouseLeave, LblTitleNetworks.MouseLeave, LblNumDevices.MouseLeave, LblTitle.MouseLeave, LblOpenWebServer.MouseLeave, PnlProgressBorder.MouseLeave, PnlProgress.MouseLeave, PnlIcon.MouseLeave
        ' Ends the drag when the cursor leaves a control, so a later move with the button held
        ' does not jump the form.
        Me.diffPos = Point.Empty
    End Sub

    Private Sub Form_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove, PnlLeft.MouseMove, PnlNetworks.MouseMove, DataGridDevices.MouseMove, DataGridNetworks.MouseMove, LblTitleNetworks.MouseMove, LblNumDevices.MouseMove, LblTitle.MouseMove, LblOpenWebServer.MouseMove, PnlProgressBorder.MouseMove, PnlProgress.MouseMove, PnlIcon.MouseMove
        ' The form moves only while the left button is held and a MouseDown has recorded an
        ' offset.
        If e.Button = MouseButtons.Left And diffPos <> Point.Empty Then
            Dim newLocation As Point = Control.MousePosition
            newLocation.Offset(diffPos.X, diffPos.Y)
            Me.Location = newLocation
        End If
    End Sub


    ' APPLICATION
    ' Change printer icons
    Private Sub DataGridDevices_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridDevices.CellMouseEnter
        ' A RowIndex of -1 is the header row, so only data cells in the print column swap to the
        ' hover icon.
        If e.RowIndex >= 0 And e.ColumnIndex = ColumnPrint.Index Then
            DataGridDevices(e.ColumnIndex, e.RowIndex).Value = My.Resources.Print_over
        End If
    End Sub

    Private Sub DataGridDevices_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridDevices.CellMouseLeave
        If e.RowIndex >= 0 And e.ColumnIndex = ColumnPrint.Index Then
            DataGridDevices(e.ColumnIndex, e.RowIndex).Value = My.Resources.Print_normal
        End If
    End Sub

    ' Print the MAC Address
    Private Sub DataGridDevices_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridDevices.CellMouseClick
        ' Both left and right clicks on a print cell print the label.
        If e.RowIndex >= 0 And e.ColumnIndex = ColumnPrint.Index Then
            PrintMacAddress(e.RowIndex)
            ' Mono's DataGridView never shows a column's ContextMenuStrip: a right click opens the printer menu here.
            If e.Button = MouseButtons.Right And Environment.OSVersion.Platform = PlatformID.Unix Then PrinterContextMenu.Show(Control.MousePosition)
        End If
    End Sub

    Private Sub DataGridDevices_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridDevices.CellDoubleClick
        If e.RowIndex >= 0 Then
            ' A web page is opened only for rows whose address cell has text.
            If DataGridDevices(ColumnAddress.Index, e.RowIndex).FormattedValue.ToString() <> String.Empty Then
                OpenWebServer(e.RowIndex)
            End If
        End If
    End Sub

    ' Print the MAC Address on a printer
    Private Sub PrintMacAddress(ByVal index As Integer)
        ' Printing is only available in advanced mode; otherwise a click does nothing.
        If advanced_options Then
            ' Check/set chosen printer
            Dim installedPrinter As String = String.Empty
            ' The saved printer may no longer be installed. In that case installedPrinter stays
            ' empty, the stale name is dropped and the printer dialog is shown before printing, so a
            ' cancelled dialog prints nothing.
            For Each installedPrinterName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                If installedPrinterName = printer Then
                    installedPrinter = installedPrinterName
                End If
            Next
            If installedPrinter = String.Empty Then
                printer = String.Empty
                ' Shows the dialog before printing. If the user cancels, printer stays empty and
                ' the check below skips printing.
                PrinterSettings()
            End If
            ' Print if button is pressed and a printer is selected
            If printer <> String.Empty Then
                Dim bytes As Byte() = LoadPrintFormat(index)
                ' An empty byte array is not sent to the printer.
                If bytes.Length > 0 Then
                    PrintDirect(bytes)
                End If
            End If
        End If
    End Sub

    Private Sub PrinterSettings()
        ' Check/set chosen printer
        Dim installedPrinter As String = String.Empty
        ' Finds out whether the remembered printer still exists, so the dialog preselects it only
        ' in that case.
        For Each installedPrinterName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If installedPrinterName = printer Then
                installedPrinter = installedPrinterName
            End If
        Next

        ' Printer dialog
        Dim dialog As New PrintDialog()
        ' Copies is seeded from the saved value, so the dialog shows the last choice.
        dialog.PrinterSettings.Copies = copies
        dialog.AllowCurrentPage = False
        dialog.AllowPrintToFile = False
        dialog.AllowSelection = False
        dialog.AllowSomePages = False
        dialog.ShowHelp = False
        dialog.ShowNetwork = False
        dialog.UseEXDialog = False

        If installedPrinter <> String.Empty Then
            dialog.PrinterSettings.PrinterName = installedPrinter
        End If

        ' On OK, both the printer name and the copy count are stored in the fields and saved to
        ' user settings. On Cancel, neither changes.
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            printer = dialog.PrinterSettings.PrinterName
            copies = dialog.PrinterSettings.Copies
            ' Save settings
            My.Settings.Printer = printer
            My.Settings.Copies = copies
            My.Settings.Save()
        End If
    End Sub

    Private Function LoadPrintFormat(ByVal index As Integer) As Byte()
        Dim bytes As Byte() = Nothing
        Try
            ' Model and MAC are taken from the grid row's formatted text. The model text is
            ' appended to a fixed prefix on the label.
            Dim model As String = DataGridDevices(ColumnModel.Index, index).FormattedValue.ToString()
            Dim mac As String = DataGridDevices(ColumnMac.Index, index).FormattedValue.ToString()
            ' Label in the TSC printer command language
            Dim print_data As String =
                vbCrLf &
                "N" & vbCrLf &
                "A36,5,0,2,1,1,N,""" & "Model: IXDEZO-" & model & """" & vbCrLf &
                "X28,28,1,326,77" & vbCrLf &
                "X34,34,2,320,71" & vbCrLf &
                "A46,46,0,2,1,1,N,""" & "MAC: " & mac & """" & vbCrLf &
                "P1" & vbCrLf
            ' The whole command string is UTF-8 encoded. Any exception while reading the cells or
            ' building the string leaves bytes as Nothing.
            bytes = Encoding.UTF8.GetBytes(print_data)
        Catch
            ' Fail silently 
        End Try
        Return bytes
    End Function

    Private Sub PrintDirect(ByVal byteToPrint As Byte())
        ' Need to allocate unmanaged memory for SendBytesToPrinter 
        Dim pBytes As IntPtr = Marshal.AllocCoTaskMem(byteToPrint.Length)
        ' The label is copied into unmanaged memory once and reused for every copy.
        Marshal.Copy(byteToPrint, 0, pBytes, byteToPrint.Length)

        Dim i As Integer
        ' The same buffer is sent once per copy, so copies = 0 sends nothing. A failing printer
        ' shows the message once per copy; with copies = 3 that is three messages.
        For i = 1 To copies
            If DirectPrinter.SendBytesToPrinter(printer, pBytes, byteToPrint.Length, "MAC Address") = False Then
                MsgBox(Translator.tr("Not compatible printer selection") & ".", MsgBoxStyle.Information)
            End If
        Next

        ' Need to deallocate unmanaged memory before quitting 
        Marshal.FreeCoTaskMem(pBytes)
    End Sub

    ' Open the web-server of the chosen device
    Private Sub OpenWebServer(ByVal index As Integer)
        If advanced_options = True Then
            ' Rows whose model text is exactly "SAEL" only beep instead of opening a page.
            If DataGridDevices(ColumnModel.Index, index).FormattedValue.ToString() <> "SAEL" Then
                ' Starting an http URL opens it in the default browser.
                ' Mono 6.8 cannot start an http URL by itself (mono/mono#19836): there xdg-open opens it.
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    System.Diagnostics.Process.Start("xdg-open", "http://" + DataGridDevices(ColumnAddress.Index, index).FormattedValue.ToString())
                Else
                    System.Diagnostics.Process.Start("http://" + DataGridDevices(ColumnAddress.Index, index).FormattedValue.ToString())
                End If
            Else
                Beep()
            End If
        End If
    End Sub

    ' INITIALIZE: Primary Functions
    Private Sub LoadSetting()
        ' Only fills the fields; nothing is checked against installed printers until printing.
        copies = My.Settings.Copies
        printer = My.Settings.Printer
    End Sub

    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Check for user level (administrators get the advanced options)
        If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) = True Then
            ' This must be set before InitializeComponents, which reads it to widen the form and
            ' show the print column.
            advanced_options = True
        End If

        LoadSetting()
        InitializeComponents()

        ' Initialize the device finder
        finder = New DeviceFinder()
        ' The handlers are attached before the first search can start, so no progress or result
        ' event is missed.
        AddHandler finder.DeviceFound, AddressOf DeviceFound
        AddHandler finder.ProgressChanged, AddressOf FinderRun
        AddHandler finder.SearchCompleted, AddressOf FinderEnds

        ' Initialize the network interface cards list
        UpdateNetworks()
    End Sub

    ''' <summary>
    ''' The caller must clear DataGridNetworks first, because rows are only appended here.
    ''' FinderStart clears it, and at load InitializeComponents has already cleared it.
    ''' </summary>
    Private Sub UpdateNetworks()
        ' Add all network interfaces to the list of network interface cards (limited to Ethernet and WiFi)
        If My.Computer.Network.IsAvailable Then
            ' The interface list is read once and walked twice: first for up interfaces, then for
            ' down ones.
            Dim nics As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
            ' This is reassigned for each up interface, so the gateway rows always belong to the
            ' interface just listed.
            Dim gateways As GatewayIPAddressInformationCollection = Nothing

            Dim macList As New List(Of String)()
            For Each nic As NetworkInterface In nics
                ' Only Ethernet and Wi-Fi interfaces that are Up are listed here. Each block is a
                ' bold title, a name row, an IPv4 address and mask pair per address, one row per
                ' gateway, and a blank separator.
                If (nic.NetworkInterfaceType = NetworkInterfaceType.Ethernet Or
                        nic.NetworkInterfaceType = NetworkInterfaceType.Wireless80211) AndAlso nic.OperationalStatus = OperationalStatus.Up Then
                    ' Add the NIC-title
                    Dim rowIndex As Integer = Me.DataGridNetworks.Rows.Add(nic.Description)
                    ' Records the MAC of each active interface so the second pass can skip down
                    ' interfaces that share it.
                    macList.Add(nic.GetPhysicalAddress().ToString())
                    Me.DataGridNetworks.Rows(rowIndex).DefaultCellStyle.ForeColor = Me.ForeColor
                    Me.DataGridNetworks.Rows(rowIndex).DefaultCellStyle.Font = New Font(Me.DataGridNetworks.DefaultCellStyle.Font.FontFamily, Me.DataGridNetworks.DefaultCellStyle.Font.SizeInPoints, FontStyle.Bold)
                    ' Add NIC-name
                    Me.DataGridNetworks.Rows.Add(Translator.tr("Name") & ": " & nic.Name)
                    ' Get the gateways
                    gateways = nic.GetIPProperties().GatewayAddresses
                    ' Get the unicast addresses
                    Dim unicasts As UnicastIPAddressInformationCollection = nic.GetIPProperties().UnicastAddresses
                    ' Add all unicasts
                    For Each unicast As UnicastIPAddressInformation In unicasts
                        ' IPv6 unicast addresses are skipped; only IPv4 addresses get address and
                        ' mask rows.
                        If unicast.Address.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                            ' Add IPv4-address
                            Me.DataGridNetworks.Rows.Add(Translator.tr("IP Address") & ": " & unicast.Address.ToString())
                            ' Add Subnet mask
                            Me.DataGridNetworks.Rows.Add(Translator.tr("Subnet Mask") & ": " & unicast.IPv4Mask.ToString())
                        End If
                    Next
                    ' Add all gateways
                    For Each gateway As GatewayIPAddressInformation In gateways
                        ' Add Default Gateway
                        Me.DataGridNetworks.Rows.Add(Translator.tr("Default Gateway") & ": " & gateway.Address.ToString())
                    Next
                    ' Add empty row
                    Me.DataGridNetworks.Rows.Add("")
                End If
            Next

            ' ** Add disconnected Ethernet and WiFi network interfaces **
            For Each nic As NetworkInterface In nics
                ' A down interface is listed only if no active interface has the same MAC and it
                ' is not a Wi-Fi Direct virtual adapter. It is shown as an Inactive note, a bold
                ' title, a name and a blank row, without addresses.
                If (nic.NetworkInterfaceType = NetworkInterfaceType.Ethernet Or
                        nic.NetworkInterfaceType = NetworkInterfaceType.Wireless80211) AndAlso nic.OperationalStatus = OperationalStatus.Down AndAlso
                        (Not macList.Contains(nic.GetPhysicalAddress().ToString()) And Not nic.Description.Contains("Microsoft Wi-Fi Direct Virtual Adapter")) Then
                    ' Add inactive notice 
                    Me.DataGridNetworks.Rows.Add("(" + Translator.tr("Inactive") + ")")

                    ' Add NIC-title 
                    Dim rowIndex As Integer = Me.DataGridNetworks.Rows.Add(nic.Description)
                    Me.DataGridNetworks.Rows(rowIndex).DefaultCellStyle.Font = New Font(Me.DataGridNetworks.DefaultCellStyle.Font.FontFamily, Me.DataGridNetworks.DefaultCellStyle.Font.SizeInPoints, FontStyle.Bold)
                    ' Add NIC-name
                    Me.DataGridNetworks.Rows.Add(Translator.tr("Name") & ": " & nic.Name)
                    ' Add empty row
                    Me.DataGridNetworks.Rows.Add("")
                End If
            Next
        Else
            ' Add unavailable Network Interface Cards note
            Dim rowIndex As Integer = Me.DataGridNetworks.Rows.Add(Translator.tr("Network interface unavailable") & " . . .")
            ' With no network available, the grid holds just this bold note.
            Me.DataGridNetworks.Rows(rowIndex).DefaultCellStyle.Font = New Font(Me.DataGridNetworks.DefaultCellStyle.Font.FontFamily, Me.DataGridNetworks.DefaultCellStyle.Font.SizeInPoints, FontStyle.Bold)
        End If
    End Sub

    ' DEVICE FINDER: FUNCTIONS
    Private Sub FinderStart()
        ' Add all network interface cards to the list
        Me.DataGridNetworks.Rows.Clear()
        ' Rebuilding the interface list on every search picks up adapters that have come up or
        ' gone down since the last one.
        UpdateNetworks()
        ' Update scroll bar for the list of networks
        If Me.DataGridNetworks.Rows.Count > Me.DataGridNetworks.DisplayedRowCount(False) Then
            Me.DataGridNetworks.Enabled = True
        Else
            Me.DataGridNetworks.Enabled = False
        End If

        ' Start the finder
        finder.Search(1000)
    End Sub

    ''' <summary>
    ''' The row number is the count before adding plus one, so the first device is numbered 1. A
    ''' type equal to WIFI in any case adds the Wi-Fi icon in the fifth cell.
    ''' </summary>
    Private Sub DeviceFound(ByVal address As String, ByVal mac As String, ByVal model As String, ByVal [type] As String, ByVal display As String)
        ' Add found devices to the table
        If [type].ToUpper() <> "WIFI" Then
            Me.DataGridDevices.Rows.Add(Me.DataGridDevices.Rows.Count + 1, address, mac, model)
        Else
            Me.DataGridDevices.Rows.Add(Me.DataGridDevices.Rows.Count + 1, address, mac, model, My.Resources.WiFi)
        End If

        ' Change text for the number of devices
        If Me.DataGridDevices.Rows.Count > 1 Then
            ' After the row is added, a count of 1 uses the single-device text and 2 or more shows
            ' the number.
            Me.LblNumDevices.Text = Me.DataGridDevices.Rows.Count & "  " & Translator.tr("devices found") & " . . ."
        Else
            Me.LblNumDevices.Text = Translator.tr("Only one device found") & " . . ."
        End If

        Me.LblNumDevices.Visible = True
        ' The double-click hint appears only in advanced mode, where double-clicking actually
        ' opens the page.
        If advanced_options = True Then Me.LblOpenWebServer.Visible = True
    End Sub

    Private Sub FinderRun(ByVal percent As Single)
        ' Reset start-setting
        If percent = 0 Then
            Me.DataGridDevices.Rows.Clear()
            Me.LblNumDevices.Visible = False
            Me.LblOpenWebServer.Visible = False
            Me.BtnSearch.Text = " " & Translator.tr("Searching") & " . . ."
            Me.BtnSearch.Image = My.Resources.Searching
        End If
        ' Change progress bar
        Me.PnlProgress.Width = Me.PnlProgressBorder.Width / 100 * percent
    End Sub

    Private Sub FinderEnds()
        Me.BtnSearch.Text = " " + Translator.tr("Search devices")
        Me.BtnSearch.Image = My.Resources.Search
        ' The no-devices text is set only when the search found nothing; otherwise DeviceFound's
        ' count text stays.
        If Me.DataGridDevices.Rows.Count = 0 Then
            Me.LblNumDevices.Text = " " & Translator.tr("No devices found") & " . . ."
        End If
        Me.LblNumDevices.Visible = True
    End Sub

End Class
