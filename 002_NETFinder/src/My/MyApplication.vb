' At startup, migrates saved user settings once after a version change, makes sure the Century
' Gothic font is installed from files embedded in the resources, and then calls
' Translator.SetDictionary. Each step runs in that order on every launch.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            'CHECK IF NEW VERSION
            If My.Settings.NewVersion = True Then
                ' Clearing the flag and saving afterwards keeps this upgrade from repeating on
                ' later launches.
                My.Settings.Upgrade()
                My.Settings.Reload()
                My.Settings.NewVersion = False
                My.Settings.Save()
            End If
            'INSTALL FONTS
            InstallFonts()
            'CHECK LANGUAGE
            Translator.SetDictionary()
        End Sub

        Private Sub InstallFonts()
            Dim tfi As New TrueTypeFontInstaller

            ' Both weights are written and installed only when the family is not found.
            If tfi.FontExists("Century Gothic") = False Then
                'Date normal
                Dim CenturyGothicNormal() As Byte = My.Resources.Century_Gothic_Normal
                Dim CenturyGothicNormalPath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\Century Gothic Normal.ttf"
                ' Passing False overwrites any leftover temp file rather than appending to it.
                My.Computer.FileSystem.WriteAllBytes(CenturyGothicNormalPath, CenturyGothicNormal, False)

                'Date bold
                Dim CenturyGothicBold() As Byte = My.Resources.Century_Gothic_Bold
                Dim CenturyGothicBoldPath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\Century Gothic Bold.ttf"
                My.Computer.FileSystem.WriteAllBytes(CenturyGothicBoldPath, CenturyGothicBold, False)

                ' Both files are registered under the same family name.
                tfi.InstallFont("Century Gothic", CenturyGothicNormalPath)
                tfi.InstallFont("Century Gothic", CenturyGothicBoldPath)

                'REMOVE BOTH FILES
                ' FileIO.FileSystem: Mono's My.Computer.FileSystem.DeleteFile with these options deletes a folder instead.
                FileIO.FileSystem.DeleteFile(CenturyGothicNormalPath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                ' The temp copies are deleted only after both installs, and any error shows a
                ' dialog.
                FileIO.FileSystem.DeleteFile(CenturyGothicBoldPath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        End Sub

    End Class

End Namespace
