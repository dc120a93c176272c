' Polls an HTTP service for each registered device connection, driven by the WebService.ini file
' next to the executable. GetConfiguration creates one Manager only when that file exists; the
' Manager parses the request template, counts its <VAR> placeholders and starts a repeating timer.
' Each Connection built afterwards receives params and values arrays sized to those counts and
' joins the Manager's list. A caller fills params and sets active; on a later tick the Manager
' clears the flag, substitutes the params into the URL and body, sends the request and fills
' values from named regex groups in the response, or clears them on failure.
Imports System.Net
Imports System.Net.Security
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Module WebService

  ''' <summary>
  ''' This stays Nothing when the ini file is missing, and then Connections are neither sized nor
  ''' polled.
  ''' </summary>
  Private WSManager As Manager
  Private Const _VAR As String = "<VAR>"
  Private file_ini As String = My.Application.Info.DirectoryPath & "\WebService.ini"
  ''' <summary>
  ''' This path is only a prefix; WEBSERVICE_DEBUG appends "_", the one-based connection index and
  ''' ".log".
  ''' </summary>
  Private file_log As String = My.Application.Info.DirectoryPath & "\WEB_SERVICE"

  ''' <summary>
  ''' Each call that finds the file builds a new Manager and replaces WSManager; Connections created
  ''' earlier remain in the list of the Manager they joined.
  ''' </summary>
  Public Sub GetConfiguration()
    If My.Computer.FileSystem.FileExists(file_ini) = True Then
      WSManager = New Manager
    End If
  End Sub

  Public Class Connection
    Public Sub New()
      ' Starting with empty arrays keeps params and values from being Nothing when no
      ' configuration is loaded.
      _params = New String() {}
      _values = New String() {}

      If WSManager IsNot Nothing Then
        ' Index k holds the value for placeholder k+1, so two placeholders give indices 0 and 1,
        ' and a count of 0 gives ReDim(-1), an empty array.
        ReDim Me.params(WSManager.num_params - 1)
        ReDim Me.values(WSManager.num_values - 1)

        For k As Integer = 0 To Me.params.Length - 1
          Me.params(k) = String.Empty
        Next

        For k As Integer = 0 To Me.values.Length - 1
          Me.values(k) = String.Empty
        Next


        ' The position in this list, plus one, becomes the dev_index used in log file names.
        WSManager.Connections.Add(Me)
      End If

    End Sub
    ''' <summary>
    ''' A caller sets this to True to request one send; SendRequest sets it back to False as soon as
    ''' it starts.
    ''' </summary>
    Public Property active As Boolean = False
    Public Property params As String()
    Public Property values As String()
  End Class

  Private Class Manager
    Private Configuration As Properties
    Private _num_params As Integer
    Private _num_values As Integer
    Private _Connections As New List(Of Connection)
    Private capture_log As Boolean = False
    ''' <summary>
    ''' While True, timer ticks return at once, so at most one request is in progress from this
    ''' timer.
    ''' </summary>
    Private wait_respose As Boolean = False

    Public ReadOnly Property num_params() As Integer
      Get
        Return _num_params
      End Get
    End Property

    Public ReadOnly Property num_values() As Integer
      Get
        Return _num_values
      End Get
    End Property

    Public ReadOnly Property Connections() As List(Of Connection)
      Get
        Return _Connections
      End Get
    End Property

    Public Sub New()
      Configuration = New Properties
      ' This default of 1000 ms applies when the ini has no interval line or its value is not
      ' numeric.
      Configuration.interval = 1000

      For Each line As String In File.ReadAllLines(file_ini)
        If line.Contains("=") Then
          line = line.Trim
          Dim key_value() As String = line.Split(New [Char]() {"="c}, 2)
          If key_value.Length = 2 Then
            Dim value As String = key_value(1).Trim
            ' Keys are matched case-insensitively and unknown keys are ignored.
            Select Case key_value(0).Trim.ToLower
              Case "type"
                Configuration.type = value
              Case "method"
                Configuration.method = value
              Case "interval"
                If IsNumeric(value) Then
                  Configuration.interval = CInt(value)
                End If
              Case "url"
                ' Each <VAR> becomes a numbered slot, and the temporary <PAR> lets the loop
                ' condition end. Tracing "a=<VAR>&b=<VAR>" gives "a=<PAR><1>&b=<PAR><2>", then
                ' "a=<VAR><1>&b=<VAR><2>". The counter is shared with body, so numbers continue
                ' from whichever of the two lines comes first in the file.
                Do While value.Contains(_VAR)
                  _num_params += 1

                  Dim pos As Integer = value.IndexOf(_VAR)
                  value = value.Remove(pos, _VAR.Length).Insert(pos, "<PAR><" & num_params & ">")

                Loop

                Configuration.url = value.Replace("<PAR>", _VAR)

              Case "body"
                Do While value.Contains(_VAR)
                  _num_params += 1
                  Dim pos As Integer = value.IndexOf(_VAR)
                  value = value.Remove(pos, _VAR.Length).Insert(pos, "<PAR><" & num_params & ">")
                Loop
                Configuration.body = value.Replace("<PAR>", _VAR)

              Case "response"
                ' The ini cannot hold real line breaks, so the literal sequences \r and \n are
                ' turned into CR and LF here.
                value = value.Replace("\r", vbCr).Replace("\n", vbLf)
                ' These replacements escape regex metacharacters so the template matches
                ' literally; the backslash is escaped first so backslashes added afterwards are
                ' not doubled.
                value = value.Replace("\", "\\").Replace(".", "\.").Replace("^", "\^").Replace("$", "\$")
                value = value.Replace("*", "\*").Replace("+", "\+").Replace("?", "\?").Replace("`", "\`")
                value = value.Replace("'", "\'").Replace("(", "\(").Replace(")", "\)").Replace("[", "\[")
                value = value.Replace("]", "\]").Replace("{", "\{").Replace("}", "\}").Replace("""", "\""")

                ' Each <VAR> becomes a lazy named group, so "W=<VAR>;" becomes "W=(?<var1>.*?);".
                ' A lazy group only grows up to the fixed text that follows it, and "." does not
                ' match a newline, so a captured value cannot span lines.
                Do While value.Contains(_VAR)
                  _num_values += 1
                  Dim pos As Integer = value.IndexOf(_VAR)
                  value = value.Remove(pos, _VAR.Length).Insert(pos, "(?<var" & num_values & ">.*?)")
                Loop

                ' A CR LF in the template, written as \r\n in the ini, is relaxed so responses
                ' with either LF or CR LF line ends match.
                Configuration.response = value.Replace(vbCrLf, "\r?\n")
              Case "capture"
                ' Logging is enabled only by YES or TRUE in any letter case; any other value
                ' leaves it off.
                If value.ToUpper = "YES" Or value.ToUpper = "TRUE" Then
                  capture_log = True
                End If
            End Select
          End If
        End If
      Next

      ' The timer starts only after every line has been parsed, so num_params and num_values are
      ' final before the first tick.
      Me.StartComunication()

    End Sub

    Private Sub StartComunication()
      If Configuration IsNot Nothing Then
        ' The timer is not stored in a field; AutoReset is on by default, so Elapsed keeps firing
        ' every interval milliseconds.
        Dim TimerRequest As New System.Timers.Timer
        AddHandler TimerRequest.Elapsed, AddressOf TimerRequest_Tick
        TimerRequest.Interval = Configuration.interval
        TimerRequest.Start()
      End If
    End Sub

    Private Sub TimerRequest_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
      ' The Static index persists across ticks to rotate among Connections. With three entries
      ' where only index 1 is active, starting at 0 the scan sends for index 1 and moves to 2. On
      ' the next tick index 2 is inactive, the scan wraps i to 0, only index 0 is checked, and i
      ' moves to 1.
      Static i As Integer = 0

      If wait_respose = True Or Connections.Count = 0 Then
        Return
      End If

      Do While i < Connections.Count
        If Connections(i).active = True Then
          Exit Do
        End If

        i += 1
      Loop

      If i >= Connections.Count Then i = 0

      If Connections(i).active = True Then
        SendRequest(Connections(i))
      End If

      i += 1
    End Sub

    Public Sub SendRequest(ByVal dev As Connection)
      ' The flag is cleared after the Try block, so a failed request also releases later ticks.
      wait_respose = True

      Dim URL As String = Me.Configuration.url
      Dim body As String = Me.Configuration.body

      Try
        ' The flag is cleared before sending, so a failed request is not repeated unless the
        ' caller sets active again.
        dev.active = False

        ' Because the slot text ends with ">", replacing "<VAR><1>" does not touch "<VAR><10>".
        For i As Integer = 1 To Me.num_params
          URL = URL.Replace(_VAR & "<" & i & ">", dev.params(i - 1))
          body = body.Replace(_VAR & "<" & i & ">", dev.params(i - 1))
        Next

        WEBSERVICE_DEBUG("WEB_REQUEST_", Connections.IndexOf(dev) + 1, "WEB URL ", URL, False)
        WEBSERVICE_DEBUG("WEB_REQUEST_", Connections.IndexOf(dev) + 1, "REQUEST ", body, True)

        ' ContentLength is set from the UTF-8 byte count, which differs from the character count
        ' for non-ASCII text.
        Dim PostRequest As Byte() = Encoding.UTF8.GetBytes(body)

        Dim request As HttpWebRequest = CType(WebRequest.Create(New Uri(URL)), HttpWebRequest)

        request.Method = Me.Configuration.method
        ' Both values are in milliseconds: Timeout limits getting the request stream and the
        ' response, and ReadWriteTimeout limits reads and writes on those streams.
        request.Timeout = 5000
        request.ContentType = Me.Configuration.type
        request.PreAuthenticate = False
        request.ContentLength = PostRequest.Length
        request.ReadWriteTimeout = 10000

        If URL.ToLower.StartsWith("https") Then
          ' The callback accepts a certificate only when there are no SSL policy errors, and
          ' because it is set on ServicePointManager it applies to every HttpWebRequest in the
          ' process.
          Dim oCallBack As RemoteCertificateValidationCallback = _
            Function(sender, certificate, chain, errors)
              Return errors = SslPolicyErrors.None
            End Function
          ServicePointManager.ServerCertificateValidationCallback = oCallBack

        End If

        ' The comparison is case-sensitive, so a method written as "get" would still have a body
        ' written.
        If Me.Configuration.method <> "GET" Then
          Using stream As System.IO.Stream = request.GetRequestStream()
            stream.Write(PostRequest, 0, PostRequest.Length)
          End Using
        End If

        ' GetResponse throws a WebException for non-success status codes, which sends control to
        ' the Catch block.
        Using _Stream As Stream = request.GetResponse().GetResponseStream
          Using r As New StreamReader(_Stream)
            SetValues(dev, r.ReadToEnd)
          End Using
        End Using

      Catch ex As Exception
        ' After any failure every value slot is emptied, so callers never read results from an
        ' earlier response.
        ClearValues(dev)
        WEBSERVICE_DEBUG("WEB_RESPONSE_", Connections.IndexOf(dev) + 1, "RESPONSE", ex.Message, False)
      End Try

      wait_respose = False
    End Sub

    Private Sub SetValues(ByVal dev As Connection, ByVal response As String)
      WEBSERVICE_DEBUG("WEB_RESPONSE_", Connections.IndexOf(dev) + 1, "PATTERN ", Me.Configuration.response, False)
      WEBSERVICE_DEBUG("WEB_RESPONSE_", Connections.IndexOf(dev) + 1, "RESPONSE", response.Replace(vbCrLf, "\r\n"), True)

      ' When the ini has no response line, the values keep their previous contents.
      If Me.Configuration.response IsNot Nothing Then
        Dim responseMatch As Match = Regex.Match(response, Me.Configuration.response)

        If responseMatch.Success = True Then
          ' The group named var j fills slot j-1, matching the numbering the constructor gave the
          ' placeholders.
          For j As Integer = 1 To Me.num_values
            If responseMatch.Groups("var" & j).Index >= 0 Then
              dev.values(j - 1) = responseMatch.Groups("var" & j).Value

              WEBSERVICE_DEBUG("WEB_RESPONSE_", Connections.IndexOf(dev) + 1, "RESULT " & j, dev.values(j - 1), True)
            Else
              dev.values(j - 1) = String.Empty
            End If
          Next
        Else
          ' If the response does not match the template, every slot is emptied.
          ClearValues(dev)
        End If
      End If
    End Sub

    Private Sub ClearValues(ByVal dev As Connection)
      ' This relies on dev.values having been sized from the same num_values in the Connection
      ' constructor.
      For j As Integer = 0 To Me.num_values - 1
        dev.values(j) = String.Empty
      Next
    End Sub

    Private Sub WEBSERVICE_DEBUG(ByVal file_name As String, ByVal dev_index As Integer, ByVal cmd As String, ByVal txt As String, ByVal append As Boolean)
      Try
        If capture_log = True Then
          ' Only commands containing STARTED, REQUEST or RESPONSE are written, so the WEB URL,
          ' PATTERN and RESULT entries are filtered out.
          If cmd.Contains("STARTED") = True Or cmd.Contains("REQUEST") = True Or cmd.Contains("RESPONSE") = True Then
            ' The path uses only file_log and dev_index, so request and response entries of one
            ' connection share a file. Each entry is appended with a millisecond timestamp.
            My.Computer.FileSystem.WriteAllText(file_log & "_" & dev_index & ".log", Now.ToString("dd/MM/yyyy HH:mm:ss.fff") & " " & cmd & ":  " & txt & vbCrLf, True)
          End If
        End If

      Catch

      End Try
    End Sub


    ''' <summary>
    ''' After parsing, url and body hold &lt;VAR&gt;&lt;n&gt; slots and response holds a regular
    ''' expression rather than the raw ini text.
    ''' </summary>
    Private Class Properties
      Public Property url() As String
      Public Property method() As String
      Public Property interval() As Integer
      Public Property type() As String
      Public Property body() As String
      Public Property response() As String
    End Class
  End Class

End Module
