' SqlServerStandIn (a stand-in for SQL Server over SQLite): reading TDS request data (typed RPC
' parameter values) and writing TDS tokens (DONE, ERROR), little-endian as MS-TDS lays them out.
Imports System.IO
Imports System.Text

''' <summary>
''' TdsWriter appends response bytes to a memory stream, and Done returns the offset of a DONE
''' token's status so ClearMore can later unset its more bit in place. TdsReader moves one Pos
''' cursor through a request buffer, so its reads must come in the order the fields lie in.
''' TypedValue turns each RPC parameter into a value SQLite can bind.
''' </summary>
Public Class TdsWriter
    Private ReadOnly ms As New MemoryStream()

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(ms.Length)
        End Get
    End Property
    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function
    Public Sub Bytes(ParamArray b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub
    Public Sub U8(v As Integer)
        ms.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    ''' <summary>B_VARCHAR: 1-byte length in characters, UCS-2.</summary>
    Public Sub BStr(s As String)
        U8(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>US_VARCHAR: 2-byte length in characters, UCS-2.</summary>
    Public Sub UsStr(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>DONE (fd), DONEPROC (fe) or DONEINPROC (ff); returns where its status sits.</summary>
    Public Function Done(token As Byte, status As Integer, curCmd As Integer, count As Long) As Integer
        U8(token)
        Dim at As Integer = Length
        U16(status) : U16(curCmd) : I64(count)
        Return at
    End Function
    ''' <summary>Clears the "more" bit of the DONE whose status sits at the given place.</summary>
    Public Sub ClearMore(at As Integer)
        Dim buf = ms.GetBuffer()
        buf(at) = CByte(buf(at) And &HFE)
    End Sub

    Public Sub ErrorToken(message As String, Optional number As Integer = 50000)
        If message.Length > 2000 Then message = message.Substring(0, 2000)
        Dim e As New TdsWriter()
        e.I32(number) : e.U8(1) : e.U8(16) : e.UsStr(message) : e.BStr("SqlServerStandIn") : e.BStr("") : e.I32(1)
        U8(&HAA) : U16(e.Length) : Bytes(e.ToArray())
    End Sub
End Class

Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Sub New(d As Byte())
        Data = d
    End Sub
    Public Function U8() As Integer
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Public Function UStr(chars As Integer) As String
        Pos += 2 * chars : Return Encoding.Unicode.GetString(Data, Pos - 2 * chars, 2 * chars)
    End Function
    ''' <summary>Little-endian unsigned integer of n bytes.</summary>
    Public Function UInt(n As Integer) As Long
        Dim v As Long = 0
        For i As Integer = n - 1 To 0 Step -1
            v = (v << 8) Or Data(Pos + i)
        Next
        Pos += n : Return v
    End Function

    ''' <summary>TYPE_INFO then value of an RPC parameter, as a value SQLite can bind (Nothing for NULL).</summary>
    Public Function TypedValue() As Object
        Dim t As Integer = U8()
        Dim scale As Integer = 0, maxLen As Integer = 0, isChar As Boolean = False, len As Integer
        Select Case t
            Case &H30, &H32, &H34, &H38, &H3A, &H3B, &H3C, &H3D, &H3E, &H7A, &H7F ' fixed length
                len = If(t = &H30 OrElse t = &H32, 1, If(t = &H34, 2, If(t = &H3C OrElse t = &H3D OrElse t = &H3E OrElse t = &H7F, 8, 4)))
                Return Fixed(t, len)
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F ' guid, intn, bitn, floatn, moneyn, datetimen
                U8() : len = U8()
                If len = 0 Then Return Nothing
                If t = &H24 Then Return New Guid(Take(16)).ToString()
                Dim ft As Integer = If(t = &H26, If(len = 1, &H30, If(len = 2, &H34, If(len = 4, &H38, &H7F))),
                                    If(t = &H68, &H32, If(t = &H6D, If(len = 4, &H3B, &H3E), If(t = &H6E, If(len = 4, &H7A, &H3C), If(len = 4, &H3A, &H3D)))))
                Return Fixed(ft, len)
            Case &H6A, &H6C ' decimal, numeric
                U8() : U8() : scale = U8() : len = U8()
                If len = 0 Then Return Nothing
                Dim sign As Integer = U8()
                Dim m(2) As Integer
                For i As Integer = 0 To Math.Min(len - 1, 12) \ 4 - 1
                    m(i) = BitConverter.ToInt32(Data, Pos + 4 * i)
                Next
                Pos += len - 1
                ' Unlike SQL Server, which keeps decimal and numeric exact, the value becomes a
                ' Double. Only the first 12 bytes of the magnitude are read, so wider values lose
                ' their high part.
                Return CDbl(New Decimal(m(0), m(1), m(2), sign = 0, CByte(scale)))
            Case &H28 ' date
                len = U8()
                If len = 0 Then Return Nothing
                Return New DateTime(1, 1, 1).AddDays(UInt(3))
            Case &H29, &H2A, &H2B ' time, datetime2, datetimeoffset
                scale = U8() : len = U8()
                If len = 0 Then Return Nothing
                Dim tlen As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim ticks As Long = UInt(tlen) * CLng(Math.Pow(10, 7 - scale))
                If t = &H29 Then Return TimeSpan.FromTicks(ticks).ToString()
                Dim d As DateTime = New DateTime(1, 1, 1).AddDays(UInt(3)).AddTicks(ticks)
                ' The offset is added to the stored UTC time and then dropped, so a datetimeoffset
                ' arrives as a plain DateTime with no offset.
                If t = &H2B Then d = d.AddMinutes(CShort(U16()))
                Return d
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF ' (var)binary, (var)char, n(var)char
                maxLen = U16()
                isChar = t <> &HA5 AndAlso t <> &HAD
                If isChar Then Pos += 5
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    b = Plp()
                Else
                    len = U16()
                    b = If(len = &HFFFF, Nothing, Take(len))
                End If
                Return Decode(t, b)
            Case &H22, &H23, &H63 ' image, text, ntext
                I32()
                If t <> &H22 Then Pos += 5
                len = I32()
                Return Decode(t, If(len = -1, Nothing, Take(len)))
            Case Else
                Throw New InvalidDataException("unsupported parameter type 0x" & t.ToString("x2"))
        End Select
    End Function

    Private Function Decode(t As Integer, b As Byte()) As Object
        If b Is Nothing Then Return Nothing
        If t = &HE7 OrElse t = &HEF OrElse t = &H63 Then Return Encoding.Unicode.GetString(b)
        If t = &HA7 OrElse t = &HAF OrElse t = &H23 Then Return Latin1.GetString(b)
        Return b
    End Function

    Private Function Fixed(t As Integer, len As Integer) As Object
        Select Case t
            Case &H30 : Return CLng(U8())
            Case &H32 : Return CLng(If(U8() <> 0, 1, 0))
            Case &H34 : Return CLng(CShort(U16()))
            Case &H38 : Return CLng(I32())
            Case &H7F : Return CLng(UInt(8))
            Case &H3B : Pos += 4 : Return CDbl(BitConverter.ToSingle(Data, Pos - 4))
            ' Money and smallmoney also come back as Double here, not as an exact decimal as in
            ' SQL Server.
            Case &H3E : Pos += 8 : Return BitConverter.ToDouble(Data, Pos - 8)
            Case &H7A : Return I32() / 10000.0
            Case &H3C
                Dim hi As Long = I32()
                Return ((hi << 32) Or UInt(4)) / 10000.0
            Case &H3A
                Dim days As Integer = U16()
                Return New DateTime(1900, 1, 1).AddDays(days).AddMinutes(U16())
            Case Else ' &H3D datetime: days since 1900 and 1/300 s
                Dim days As Integer = I32()
                Dim ticks As Long = UInt(4)
                Return New DateTime(1900, 1, 1).AddDays(days).AddTicks(CLng(Math.Round(ticks * 10000000.0 / 300 / 10000)) * 10000)
        End Select
    End Function

    Private Function Plp() As Byte()
        Dim total As Long = BitConverter.ToInt64(Data, Pos) : Pos += 8
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n As Integer = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function
End Class
