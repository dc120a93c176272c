Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Windows.Forms

''' <summary>Helpers shared by the tests.</summary>
Public Module TestSupport

    Public Function FreePort() As Integer
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    ''' <summary>WebService.ini beside the assemblies, pointing at a listener on this machine.</summary>
    Public Sub WriteWebServiceIni(port As Integer)
        File.WriteAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebService.ini"), {
            "type = text/plain", "method = POST", "interval = 100",
            "url = http://127.0.0.1:" & port & "/weigh?code=<VAR>",
            "body = net=<VAR>;tare=<VAR>",
            "response = W=<VAR>kg (<VAR>)"})
    End Sub

    ''' <summary>Pumps messages until condition holds; False if it still does not after the given seconds.</summary>
    Public Function WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Once a visible form of type T that matches is shown (its Shown handler done), runs answer on that
    ''' form's own thread (some jobs show their dialogs from a thread of their own).
    ''' </summary>
    Public Sub Answer(Of T As Form)(answer As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim shown As T = Nothing
                Try
                    shown = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (match Is Nothing OrElse match(f)))
                Catch ex As InvalidOperationException ' the collection changed under another thread
                End Try
                If shown Is Nothing Then Return
                timer.Stop()
                shown.BeginInvoke(Sub() answer(shown))
            End Sub
        timer.Start()
    End Sub

    Public Sub AnswerMessageBox(result As DialogResult)
        Answer(Of Form)(Sub(box) box.DialogResult = result, AddressOf IsMessageBox)
    End Sub

    Public Function IsMessageBox(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>The first value of sql's first row, its values as @p0, @p1...</summary>
    Public Function Scalar(connectionString As String, sql As String, ParamArray values As Object()) As Object
        Using connection As New SqlConnection(connectionString)
            connection.Open()
            Dim command As New SqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

End Module
