' Starts NETFinder's main window as its MyApplication does (Windows user, translation), clicks
' Search devices, and when the search has ended prints what the window shows: one line
' "NET|text" per row of the interface list, "ROW|item|address|mac|model|wifi" per device, then
' "COUNT|<label>" and "PROGRESS|<bar>/<border>".
' tests/NETFinderTests.vb runs it inside a network namespace: ip netns exec NS mono NETFinderSearch.exe
Imports System.Security.Principal
Imports NET_Finder

Module NETFinderSearch

    Sub Main()
        ' A search that never ends fails the test instead of holding it.
        Dim watchdog As New Threading.Timer(Sub(state) Environment.Exit(2), Nothing, 120000, Threading.Timeout.Infinite)
        Threading.Thread.CurrentPrincipal = New WindowsPrincipal(WindowsIdentity.GetCurrent())
        Translator.SetDictionary()
        Dim form As New FormMain()
        Dim searching As Boolean
        Dim timer As New Timer With {.Interval = 50}
        AddHandler form.Shown, Sub()
                                   form.BtnSearch.PerformClick()
                                   timer.Start()
                               End Sub
        AddHandler timer.Tick, Sub()
                                   ' The button reads "Searching" from the search's start to its end.
                                   If form.BtnSearch.Text.Contains(Translator.tr("Searching")) Then searching = True : Return
                                   If Not searching Then Return
                                   timer.Stop()
                                   For Each row As DataGridViewRow In form.DataGridNetworks.Rows
                                       Console.WriteLine("NET|" & row.Cells(0).Value)
                                   Next
                                   For Each row As DataGridViewRow In form.DataGridDevices.Rows
                                       Console.WriteLine("ROW|" & String.Join("|", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value, row.Cells(3).Value, row.Cells(4).Value IsNot Nothing))
                                   Next
                                   Console.WriteLine("COUNT|" & form.LblNumDevices.Text)
                                   Console.WriteLine("PROGRESS|" & form.PnlProgress.Width & "/" & form.PnlProgressBorder.Width)
                                   form.Close()
                               End Sub
        Application.Run(form)
        GC.KeepAlive(watchdog)
    End Sub

End Module
