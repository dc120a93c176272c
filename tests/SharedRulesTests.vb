Imports System.IO
Imports System.Net
Imports System.Threading
Imports Xunit

''' <summary>
''' Rules the jobs of the service and the client rest on: the device checksum, WebService.ini,
''' GlobalSettings.config and the translation manager.
''' </summary>
Public Class SharedRulesTests

    ''' <summary>
    ''' The checksum XORs every character code and writes the result as two uppercase hex digits.
    ''' For "AB", 0x41 Xor 0x42 = 0x03. An empty string gives "00". In "12;1.5;0.5" the codes cancel
    ''' down to 0x02. A single "M" keeps its own code, 0x4D.
    ''' </summary>
    <Fact>
    Public Sub Checksum_IsTheXorOfTheCharactersAsTwoUpperHexDigits()
        Dim connection As New LorroZo.NetworkConnection()
        Assert.Equal("03", connection.Checksum("AB"))
        Assert.Equal("00", connection.Checksum(""))
        Assert.Equal("02", connection.Checksum("12;1.5;0.5"))
        Assert.Equal("4D", connection.Checksum("M"))
    End Sub

    <Fact>
    Public Sub WebServiceIni_FillsTheRequestAndReadsTheResponsePattern()
        Dim port As Integer = TestSupport.FreePort()
        TestSupport.WriteWebServiceIni(port)
        ' The listener starts before the configuration is read and the device is activated, so the
        ' first request the device sends finds something to accept it.
        Using listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            LorroZo.WebService.GetConfiguration()
            Dim device As New LorroZo.WebService.Connection()
            ' WebService.ini has three <VAR> slots in the url and body, and two in the response
            ' pattern, which set the array lengths.
            Assert.Equal(3, device.params.Length)
            Assert.Equal(2, device.values.Length)
            ' Params fill the slots in order: "A1" goes into the url, then "12.5" and "0.5" go
            ' into the body.
            device.params = {"A1", "12.5", "0.5"}
            device.active = True

            ' GetContextAsync completes on the first incoming request; setting active is what
            ' causes that request.
            Dim pending = listener.GetContextAsync()
            Assert.True(pending.Wait(10000), "no request reached the listener")
            Dim context As HttpListenerContext = pending.Result
            Assert.Equal("/weigh?code=A1", context.Request.RawUrl)
            Assert.Equal("POST", context.Request.HttpMethod)
            Using reader As New StreamReader(context.Request.InputStream)
                Assert.Equal("net=12.5;tare=0.5", reader.ReadToEnd())
            End Using
            ' The reply starts with a status line; only the "W=<VAR>kg (<VAR>)" part has to match.
            Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("OK" & vbCrLf & "W=12.5kg (stable)")
            context.Response.OutputStream.Write(answer, 0, answer.Length)
            context.Response.Close()

            ' Values are filled in after the response is read, so the test polls until the last
            ' one arrives.
            Dim deadline As Date = Now.AddSeconds(10)
            Do While device.values(1) <> "stable" AndAlso Now < deadline
                Thread.Sleep(50)
            Loop
            Assert.Equal({"12.5", "stable"}, device.values)
        End Using
    End Sub

    <Fact>
    Public Sub GlobalSettings_SaveThenLoad_KeepsEveryTypedValue()
        BeldaLix.My.Languages.Initialize()
        Dim settings As BeldaLix.GlobalSettingsManager = BeldaLix.My.GlobalSettings
        settings.Reset()
        settings.RemoteDatabaseEnabled = True
        settings.RemoteDatabaseServer = "localhost"
        settings.CurrentSeparator = 2
        settings.AliasCode_3 = "Lotto"
        settings.Save()

        ' Reset changes only the values in memory, so the asserts after Load prove the values came
        ' from the saved file.
        settings.Reset()
        Assert.False(settings.RemoteDatabaseEnabled)
        settings.Load()
        Assert.True(settings.RemoteDatabaseEnabled)
        Assert.Equal("localhost", settings.RemoteDatabaseServer)
        Assert.Equal(2, settings.CurrentSeparator)
        Assert.Equal("Lotto", settings.AliasCode_3)

        ' Defaults are saved again so later tests start from a default file.
        settings.Reset()
        settings.Save()
    End Sub

    <Fact>
    Public Sub Translations_SwitchLanguageAndLookUpText()
        Dim languages = BeldaLix.My.Languages
        languages.Initialize()
        languages.SetCurrent("en-US")
        Assert.Equal("en-US", languages.Current.Code)
        ' A text not in Translations.config is added and comes back as it is.
        Assert.Equal("Testo senza traduzione", languages("Testo senza traduzione"))
        ' An unknown code falls back to language Id 0, which is it-IT.
        languages.SetCurrent("xx-XX")
        Assert.Equal(0, languages.Current.Id)
        Assert.Equal("it-IT", languages.Current.Code)
    End Sub

End Class
