' SqlServerStandIn (a stand-in for SQL Server over SQLite): a SELECT's rows as COLMETADATA and ROW
' tokens, each column typed from its declared SQLite column type (or from its values when it has none).
Imports System.Globalization
Imports System.Text
Imports Mono.Data.Sqlite

''' <summary>
''' Every row is read into memory before the COLMETADATA token is written, and columns from
''' expressions take their type from the values, whereas SQL Server types each column from the query
''' itself.
''' </summary>
Public Module Results

    Private Enum K
        Int
        Flt
        Dt
        Dt2
        Bit
        NVar
        Bin
        Img
    End Enum

    Private Class Col
        Public Name As String, Kind As K, Size As Integer
    End Class

    ''' <summary>Runs the query and writes its columns and rows; returns the row count.</summary>
    Public Function Write(cmd As SqliteCommand, w As TdsWriter, metadataOnly As Boolean) As Long
        Dim cols As New List(Of Col)
        Dim rows As New List(Of Object())
        Using rd = cmd.ExecuteReader(If(metadataOnly, CommandBehavior.SchemaOnly, CommandBehavior.Default))
            For i As Integer = 0 To rd.FieldCount - 1
                cols.Add(Declared(rd.GetName(i), SafeTypeName(rd, i)))
            Next
            While Not metadataOnly AndAlso rd.Read()
                Dim v(rd.FieldCount - 1) As Object
                For i As Integer = 0 To v.Length - 1
                    v(i) = Value(rd, i, cols(i))
                Next
                rows.Add(v)
            End While
        End Using
        ' Columns without a declared type (expressions) take the type of their first value.
        For i As Integer = 0 To cols.Count - 1
            If cols(i).Size >= 0 Then Continue For
            Dim col As Integer = i
            Dim first As Object = rows.Select(Function(r) r(col)).FirstOrDefault(Function(x) x IsNot Nothing)
            cols(i).Size = 0
            If TypeOf first Is Long OrElse TypeOf first Is Integer Then
                ' int as SQL Server's COUNT/MAX of int give, bigint only when a value needs it.
                cols(i).Kind = K.Int
                cols(i).Size = If(rows.All(Function(r) Not TypeOf r(col) Is Long OrElse (CLng(r(col)) >= Integer.MinValue AndAlso CLng(r(col)) <= Integer.MaxValue)), 4, 8)
            End If
            If TypeOf first Is Double Then cols(i).Kind = K.Flt : cols(i).Size = 8
            If TypeOf first Is Byte() Then cols(i).Kind = K.Bin : cols(i).Size = &HFFFF
            If TypeOf first Is DateTime Then cols(i).Kind = K.Dt
        Next
        ' Typed values, and string/binary sizes that fit them.
        For Each r In rows
            For i As Integer = 0 To cols.Count - 1
                r(i) = Convert(r(i), cols(i))
                Dim n As Integer = If(TypeOf r(i) Is String, 2 * CStr(r(i)).Length, If(TypeOf r(i) Is Byte(), CType(r(i), Byte()).Length, 0))
                If (cols(i).Kind = K.NVar OrElse cols(i).Kind = K.Bin) AndAlso n > cols(i).Size Then cols(i).Size = If(n > 8000, &HFFFF, 8000)
            Next
        Next
        w.U8(&H81) : w.U16(cols.Count)
        For Each c In cols
            w.I32(0) : w.U16(&H9)
            Select Case c.Kind
                Case K.Int : w.U8(&H26) : w.U8(c.Size)
                Case K.Flt : w.U8(&H6D) : w.U8(c.Size)
                Case K.Dt : w.U8(&H6F) : w.U8(8)
                ' A declared datetime2 precision is ignored here: every value goes out at scale 7.
                Case K.Dt2 : w.U8(&H2A) : w.U8(7)
                Case K.Bit : w.U8(&H68) : w.U8(1)
                Case K.NVar : w.U8(&HE7) : w.U16(Math.Max(2, c.Size)) : w.Bytes(&H9, &H4, &HD0, &H0, &H34)
                Case K.Bin : w.U8(&HA5) : w.U16(Math.Max(1, c.Size))
                Case K.Img : w.U8(&H22) : w.I32(Integer.MaxValue) : w.U8(1) : w.UsStr("T")
            End Select
            w.BStr(c.Name)
        Next
        For Each r In rows
            w.U8(&HD1)
            For i As Integer = 0 To cols.Count - 1
                WriteValue(w, cols(i), r(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Function SafeTypeName(rd As SqliteDataReader, i As Integer) As String
        Try
            Return rd.GetDataTypeName(i)
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>Column type from the declared type: int, real, float, datetime, datetime2, nvarchar, image, bit...</summary>
    Private Function Declared(name As String, decl As String) As Col
        Dim c As New Col With {.Name = name, .Size = 0}
        Dim d As String = If(decl, "").ToUpperInvariant()
        Dim m = RegularExpressions.Regex.Match(d, "\(\s*(\d+|MAX)")
        Dim n As Integer = If(m.Success AndAlso m.Groups(1).Value <> "MAX", CInt(m.Groups(1).Value), -1)
        If d.StartsWith("BIGINT") Then
            c.Kind = K.Int : c.Size = 8
        ElseIf d.StartsWith("SMALLINT") Then
            c.Kind = K.Int : c.Size = 2
        ElseIf d.StartsWith("TINYINT") Then
            c.Kind = K.Int : c.Size = 1
        ElseIf d.StartsWith("INT") Then
            c.Kind = K.Int : c.Size = 4
        ElseIf d.StartsWith("REAL") Then
            c.Kind = K.Flt : c.Size = 4
        ElseIf d.StartsWith("FLOAT") OrElse d.StartsWith("DOUBLE") OrElse d.StartsWith("DECIMAL") OrElse d.StartsWith("NUMERIC") OrElse d.StartsWith("MONEY") Then
            ' DECIMAL, NUMERIC and MONEY columns are sent as float, unlike SQL Server, which sends
            ' them as exact decimal or money types, so values can lose precision.
            c.Kind = K.Flt : c.Size = 8
        ElseIf d.StartsWith("DATETIME2") Then
            c.Kind = K.Dt2
        ElseIf d.StartsWith("DATE") OrElse d.StartsWith("SMALLDATETIME") Then
            ' DATE and SMALLDATETIME columns go out as datetime here, unlike SQL Server, which
            ' sends them as their own types.
            c.Kind = K.Dt
        ElseIf d.StartsWith("BIT") OrElse d.StartsWith("BOOL") Then
            c.Kind = K.Bit
        ElseIf d.StartsWith("IMAGE") Then
            c.Kind = K.Img
        ElseIf d.Contains("BINARY") OrElse d = "BLOB" Then
            c.Kind = K.Bin : c.Size = If(n > 0 AndAlso n <= 8000, n, &HFFFF)
        ElseIf d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d = "UNIQUEIDENTIFIER" Then
            ' CHAR, VARCHAR, TEXT and UNIQUEIDENTIFIER columns all go out as nvarchar here, unlike
            ' SQL Server, which keeps non-Unicode text and GUID columns as their own types.
            c.Kind = K.NVar : c.Size = If(n > 0 AndAlso n <= 4000, 2 * n, If(n < 0 AndAlso m.Success, &HFFFF, 8000))
        Else
            c.Kind = K.NVar : c.Size = -1 ' no declared type: decided by the values
        End If
        Return c
    End Function

    Private Function Value(rd As SqliteDataReader, i As Integer, c As Col) As Object
        If rd.IsDBNull(i) Then Return Nothing
        Try
            Return rd.GetValue(i)
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
            Return rd.GetString(i)
        End Try
    End Function

    Private Function Convert(v As Object, c As Col) As Object
        If v Is Nothing Then Return Nothing
        Dim inv = CultureInfo.InvariantCulture
        Select Case c.Kind
            Case K.Int : Return System.Convert.ToInt64(v, inv)
            Case K.Flt : Return System.Convert.ToDouble(v, inv)
            Case K.Bit : Return System.Convert.ToBoolean(If(TypeOf v Is String, v.ToString() <> "0", v), inv)
            Case K.Dt, K.Dt2 : Return If(TypeOf v Is String, DateTime.Parse(CStr(v), inv), System.Convert.ToDateTime(v, inv))
            Case K.NVar
                If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
                If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", inv)
                Return System.Convert.ToString(v, inv)
            Case Else : Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(System.Convert.ToString(v, inv)))
        End Select
    End Function

    Private Sub WriteValue(w As TdsWriter, c As Col, v As Object)
        Dim plp As Boolean = c.Size = &HFFFF
        If v Is Nothing Then
            Select Case c.Kind
                Case K.NVar, K.Bin : If plp Then w.I64(-1) Else w.U16(&HFFFF)
                Case Else : w.U8(0)
            End Select
            Return
        End If
        Select Case c.Kind
            Case K.Int
                w.U8(c.Size)
                Dim b = BitConverter.GetBytes(CLng(v))
                w.Bytes(b.Take(c.Size).ToArray())
            Case K.Flt
                w.U8(c.Size)
                If c.Size = 4 Then w.Bytes(BitConverter.GetBytes(CSng(v))) Else w.Bytes(BitConverter.GetBytes(CDbl(v)))
            Case K.Bit : w.U8(1) : w.U8(If(CBool(v), 1, 0))
            Case K.Dt
                Dim d As DateTime = CDate(v)
                Dim days As Integer = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / 10000000.0))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                w.U8(8) : w.I32(days) : w.I32(CInt(ticks))
            Case K.Dt2
                Dim d As DateTime = CDate(v)
                w.U8(8)
                w.Bytes(BitConverter.GetBytes(d.TimeOfDay.Ticks).Take(5).ToArray())
                w.Bytes(BitConverter.GetBytes(CInt((d.Date - DateTime.MinValue).TotalDays)).Take(3).ToArray())
            Case K.Img
                Dim b = CType(v, Byte())
                w.U8(16) : w.Bytes(New Byte(15) {}) : w.Bytes(New Byte(7) {}) : w.I32(b.Length) : w.Bytes(b)
            Case Else
                Dim b As Byte() = If(c.Kind = K.NVar, Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte()))
                If plp Then
                    w.I64(b.Length)
                    If b.Length > 0 Then w.I32(b.Length) : w.Bytes(b)
                    w.I32(0)
                Else
                    w.U16(b.Length) : w.Bytes(b)
                End If
        End Select
    End Sub

End Module
