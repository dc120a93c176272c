' SqlServerStandIn (a stand-in for SQL Server over SQLite): one client connection. Reads TDS messages,
' runs their statements on this session's own SQLite connection and answers with TDS tokens.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Mono.Data.Sqlite

''' <summary>
''' Unlike SQL Server, no login is authenticated: the user name and password in the login record are
''' never read, and only the database name is taken from it.
''' </summary>
Public Class Session

    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private db As SqliteConnection
    Private dbName As String = "master"
    Private fmtOnly As Boolean
    Private tranId As Long
    Private outPacketId As Byte

    Public Sub New(c As TcpClient)
        client = c
        net = c.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg As Byte() = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H8) <> 0 Then ResetSession()
                Dim w As New TdsWriter()
                Try
                    Select Case type
                        ' The pre-login reply is a fixed byte sequence, whatever options the
                        ' client sends, unlike SQL Server, whose reply depends on them.
                        Case &H12 : w.Bytes(&H0, &H0, &HB, &H0, &H6, &H1, &H0, &H11, &H0, &H1, &HFF, &HF, &H0, &H7, &HD0, &H0, &H0, &H2)
                        Case &H10 : Login(New TdsReader(msg), w)
                        Case &H1 : Batch(New TdsReader(msg), w)
                        Case &H3 : Rpc(New TdsReader(msg), w)
                        Case &HE : Transaction(New TdsReader(msg), w)
                        ' An attention only gets its acknowledging DONE, because each request has
                        ' already run to its end before the next message is read.
                        Case &H6 : w.Done(&HFD, &H20, 0, 0)
                        Case Else : Throw New InvalidDataException("unsupported TDS message type " & type)
                    End Select
                Catch ex As Exception
                    Console.Error.WriteLine("error: " & ex.Message)
                    w = New TdsWriter()
                    w.ErrorToken(ex.Message)
                    w.Done(&HFD, &H2, 0, 0)
                End Try
                Send(w.ToArray())
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("connection closed: " & ex.Message)
        Finally
            client.Close()
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Sub

    Private Sub ResetSession()
        fmtOnly = False
        If tranId <> 0 AndAlso db IsNot Nothing Then
            Try : Sql.NonQuery(db, "ROLLBACK") : Catch : End Try
            tranId = 0
        End If
    End Sub

    ' ---- packets ----

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim first As Boolean = True
        Do
            Dim h As Byte() = ReadExactly(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim len As Integer = (CInt(h(2)) << 8) Or h(3)
            Dim data As Byte() = ReadExactly(len - 8)
            If data Is Nothing Then Return Nothing
            body.Write(data, 0, data.Length)
            If (h(1) And &H1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function ReadExactly(n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim r As Integer = net.Read(buf, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    Private Sub Send(data As Byte())
        Const Size As Integer = 4096
        Dim pos As Integer = 0
        Do
            Dim n As Integer = Math.Min(Size - 8, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(last, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
            p(4) = 0 : p(5) = &H33 : p(6) = outPacketId : p(7) = 0
            outPacketId = CByte((outPacketId + 1) And &HFF)
            Array.Copy(data, pos, p, 8, n)
            net.Write(p, 0, p.Length)
            pos += n
            If last Then Exit Do
        Loop
    End Sub

    ' ---- requests ----

    Private Sub Login(r As TdsReader, w As TdsWriter)
        Dim b As Byte() = r.Data
        Dim field = Function(at As Integer) Encoding.Unicode.GetString(b, BitConverter.ToUInt16(b, at), 2 * BitConverter.ToUInt16(b, at + 2))
        Dim name As String = field(68)
        If name.Length > 0 Then dbName = name
        db = OpenDatabase(dbName)
        w.Bytes(&HE3, &H8, &H0, &H7, &H5, &H9, &H4, &HD0, &H0, &H34, &H0)
        Dim env As New TdsWriter()
        env.U8(1) : env.BStr(dbName) : env.BStr("master")
        w.U8(&HE3) : w.U16(env.Length) : w.Bytes(env.ToArray())
        Dim ack As New TdsWriter()
        ack.U8(1) : ack.Bytes(&H74, &H0, &H0, &H4) : ack.BStr("Microsoft SQL Server") : ack.Bytes(12, 0, 7, &HD0)
        w.U8(&HAD) : w.U16(ack.Length) : w.Bytes(ack.ToArray())
        w.Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub SkipHeaders(r As TdsReader)
        Dim total As Integer = r.I32()
        r.Pos += total - 4
    End Sub

    Private Sub Batch(r As TdsReader, w As TdsWriter)
        SkipHeaders(r)
        Dim text As String = Encoding.Unicode.GetString(r.Data, r.Pos, r.Data.Length - r.Pos)
        Dim doneAt As Integer = -1
        Dim ok As Boolean = Execute(text, New List(Of SqliteParameter), w, &HFD, doneAt)
        If doneAt < 0 Then w.Done(&HFD, If(ok, 0, &H2), 0, 0) Else w.ClearMore(doneAt)
    End Sub

    Private Sub Rpc(r As TdsReader, w As TdsWriter)
        SkipHeaders(r)
        Dim lastProc As Integer = -1
        While r.Pos < r.Data.Length
            Dim nameLen As Integer = r.U16()
            Dim proc As String = If(nameLen = &HFFFF, "#" & r.U16(), r.UStr(nameLen))
            r.U16() ' option flags
            Dim values As New List(Of KeyValuePair(Of String, Object))
            While r.Pos < r.Data.Length AndAlso r.Data(r.Pos) <> &HFF AndAlso r.Data(r.Pos) <> &HFE
                Dim pname As String = r.UStr(r.U8())
                r.U8() ' status
                values.Add(New KeyValuePair(Of String, Object)(pname, r.TypedValue()))
            End While
            If r.Pos < r.Data.Length Then r.Pos += 1
            ' Only sp_executesql, by name or by procedure id 10, is run; every other procedure,
            ' including system procedures SQL Server provides, gets error 2812 here.
            If proc <> "#10" AndAlso Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                w.ErrorToken("Could not find stored procedure '" & proc & "'.", 2812)
                lastProc = w.Done(&HFE, &H3, 0, 0)
                Continue While
            End If
            Dim prms As New List(Of SqliteParameter)
            ' The parameter declaration string in values(1) is never read, so parameter types come
            ' only from the sent values, not from the declared types as in SQL Server.
            For i As Integer = 2 To values.Count - 1
                Dim v As Object = If(values(i).Value, DBNull.Value)
                ' Dates as text with all 7 decimals (SQLite's provider would keep milliseconds only).
                If TypeOf v Is DateTime Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", Globalization.CultureInfo.InvariantCulture)
                prms.Add(New SqliteParameter(values(i).Key, v))
            Next
            Dim ignored As Integer
            Dim ok As Boolean = Execute(CStr(values(0).Value), prms, w, &HFF, ignored)
            lastProc = w.Done(&HFE, If(ok, &H1, &H3), 0, 0)
        End While
        If lastProc >= 0 Then w.ClearMore(lastProc) Else w.Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub Transaction(r As TdsReader, w As TdsWriter)
        SkipHeaders(r)
        Dim req As Integer = r.U16()
        Dim env As New TdsWriter()
        Select Case req
            Case 5
                Sql.NonQuery(db, "BEGIN")
                tranId += 1
                env.U8(8) : env.U8(8) : env.I64(tranId) : env.U8(0)
            Case 7, 8
                Try
                    Sql.NonQuery(db, If(req = 7, "COMMIT", "ROLLBACK"))
                Catch ex As SqliteException When tranId = 0
                End Try
                env.U8(CByte(If(req = 7, 9, 10))) : env.U8(0) : env.U8(8) : env.I64(tranId)
                tranId = 0
            Case Else
                ' Only begin (5), commit (7) and rollback (8) are handled; other transaction
                ' manager requests SQL Server accepts, such as save points, end in an error here.
                Throw New InvalidDataException("unsupported transaction request " & req)
        End Select
        w.U8(&HE3) : w.U16(env.Length) : w.Bytes(env.ToArray())
        w.Done(&HFD, 0, 0, 0)
    End Sub

    ' ---- statements ----

    ''' <summary>Runs each statement of a text; one DONE (or DONEINPROC) each, "more" set. False after an error.</summary>
    Private Function Execute(sqlText As String, prms As List(Of SqliteParameter), w As TdsWriter, doneToken As Byte, ByRef lastDone As Integer) As Boolean
        For Each stmt In Sql.Split(sqlText)
            Dim kind As String = Sql.Kind(stmt)
            Try
                If kind = "SET" Then
                    Dim m = Text.RegularExpressions.Regex.Match(stmt, "^\s*SET\s+FMTONLY\s+(ON|OFF)", Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If m.Success Then fmtOnly = m.Groups(1).Value.ToUpperInvariant() = "ON"
                    lastDone = w.Done(doneToken, &H1, 0, 0)
                    Continue For
                End If
                If fmtOnly AndAlso kind <> "SELECT" AndAlso kind <> "WITH" Then
                    lastDone = w.Done(doneToken, &H1, 0, 0)
                    Continue For
                End If
                Using cmd As New SqliteCommand(Sql.Rewrite(stmt), db)
                    For Each p In prms
                        cmd.Parameters.Add(New SqliteParameter(p.ParameterName, p.Value))
                    Next
                    Select Case kind
                        Case "SELECT", "WITH", "VALUES", "PRAGMA"
                            Dim count As Long = Results.Write(cmd, w, fmtOnly)
                            lastDone = w.Done(doneToken, &H11, &HC1, count)
                        Case "INSERT", "UPDATE", "DELETE"
                            Dim count As Integer = cmd.ExecuteNonQuery()
                            lastDone = w.Done(doneToken, &H11, If(kind = "INSERT", &HC3, If(kind = "UPDATE", &HC5, &HC4)), count)
                        Case Else
                            cmd.ExecuteNonQuery()
                            lastDone = w.Done(doneToken, &H1, 0, 0)
                    End Select
                End Using
            Catch ex As Exception
                Dim message As String = ex.Message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last()
                Console.Error.WriteLine("statement failed: " & message & " in: " & stmt)
                w.ErrorToken(message)
                lastDone = If(doneToken = &HFF, -1, w.Done(doneToken, &H3, 0, 0))
                Return False
            End Try
        Next
        Return True
    End Function

End Class
