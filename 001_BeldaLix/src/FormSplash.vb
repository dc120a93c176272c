''' <summary>
''' Shows a splash window that, if a customer logo file exists in the application directory and
''' loads, displays it in place of the built-in logo; otherwise the customer logo panel is hidden.
''' </summary>
Public NotInheritable Class FormSplash

#Region " Events "

    Private Sub SplashScreenIxdezo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        'Load customer logo (if exists)
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\CustomerLogo.png") Then
            ' Any failure reading or decoding the image is swallowed, so the background image
            ' stays unchanged and the check below decides what is shown.
            Try
                Me.PnlLogoCustomer.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "\CustomerLogo.png")
            Catch
            End Try
        End If

        ' The customer logo takes the built-in logo's position by swapping the two panels'
        ' locations.
        If Not Me.PnlLogoCustomer.BackgroundImage Is Nothing Then
            Dim LocationTemp = Me.PnlLogoCustomer.Location
            Me.PnlLogoCustomer.Location = Me.PnlLogoIxdezo.Location
            Me.PnlLogoIxdezo.Location = LocationTemp
        Else
            Me.PnlLogoCustomer.Visible = False
        End If

    End Sub

#End Region

End Class
