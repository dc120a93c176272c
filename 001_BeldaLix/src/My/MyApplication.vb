' Reacts to application events: startup initializes languages and migrates settings once per new
' version, network loss with the remote database enabled shows a topmost wait form, and unhandled
' exceptions are logged and reported to the user before exit.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Languages.Initialize()
            ' The NewVersion flag drives a one-time migration: Upgrade copies settings from the
            ' previous version, Reload refreshes them, and clearing and saving the flag stops it
            ' repeating on the next launch.
            If My.Settings.NewVersion Then
                My.Settings.Upgrade()
                My.Settings.Reload()
                My.Settings.NewVersion = False
                My.Settings.Save()
            End If
        End Sub

        Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            If Not e.IsNetworkAvailable AndAlso GlobalSettings.RemoteDatabaseEnabled Then
                Dim waitForm As New FormWaitNetwork() With {.TopMost = True, .TopLevel = True}
                waitForm.Show()
            End If
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            GlobalFunctions.WriteLog(e.Exception)
            MsgBox(MyTranslationManager.tr("A causa di un problema l'applicazione BRALETIX Client verrà chiusa.") & vbCrLf & MyTranslationManager.tr("Per un'analisi dettagliata del problema controllare il log degli eventi dell'applicazione o contattare Ixdezo srl."), MsgBoxStyle.Information, "Ixdezo PC Recorder  -  " & MyTranslationManager.tr("Problema imprevisto"))
            ' Setting ExitApplication ends the program after the message instead of letting it
            ' continue.
            e.ExitApplication = True
        End Sub
    End Class
End Namespace
