' SqlServerStandIn (a stand-in for SQL Server over SQLite): splitting T-SQL into statements and the
' few rewrites SQLite needs.
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Turns T-SQL batches into SQLite statements: Mask blanks literals and line comments so that
''' Split, Kind and Rewrite match only code, then they cut the original text at the same positions.
''' </summary>
Public Module Sql

    Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    ''' <summary>The text with the insides of '...' literals and -- comments blanked, same length.</summary>
    Public Function Mask(s As String) As String
        Dim m As New StringBuilder(s)
        Dim i As Integer = 0
        While i < s.Length
            If s(i) = "'"c Then
                i += 1
                While i < s.Length
                    If s(i) = "'"c Then
                        If i + 1 < s.Length AndAlso s(i + 1) = "'"c Then m(i) = " "c : m(i + 1) = " "c : i += 2 : Continue While
                        Exit While
                    End If
                    m(i) = " "c : i += 1
                End While
            ElseIf s(i) = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                While i < s.Length AndAlso s(i) <> vbLf : m(i) = " "c : i += 1 : End While
            End If
            i += 1
        End While
        Return m.ToString()
    End Function

    ''' <summary>Statements of a batch: split at ';' and before SET FMTONLY / SET NO_BROWSETABLE.</summary>
    Public Function Split(s As String) As List(Of String)
        Dim m As String = Mask(s)
        Dim cuts As New List(Of Integer)
        For i As Integer = 0 To m.Length - 1
            If m(i) = ";"c Then cuts.Add(i)
        Next
        For Each x As Match In Regex.Matches(m, "\bSET\s+(FMTONLY|NO_BROWSETABLE)\b", Opts)
            cuts.Add(x.Index - 1)
        Next
        cuts.Sort()
        cuts.Add(s.Length)
        Dim result As New List(Of String)
        Dim start As Integer = 0
        For Each c In cuts
            If c < start Then Continue For
            If m.Substring(start, c - start).Trim().Length > 0 Then result.Add(s.Substring(start, c - start).Trim())
            start = c + 1
        Next
        Return result
    End Function

    ''' <summary>First keyword of a statement, upper case.</summary>
    Public Function Kind(stmt As String) As String
        Dim x As Match = Regex.Match(Mask(stmt), "^[\s(]*(\w+)")
        Return If(x.Success, x.Groups(1).Value.ToUpperInvariant(), "")
    End Function

    ''' <summary>The rewrites SQLite needs: N'..', SCOPE_IDENTITY(), INT IDENTITY keys, TOP.</summary>
    Public Function Rewrite(s As String) As String
        s = Replace(s, "(?<![\w'])N'", Function(x) "'")
        s = Replace(s, "\bSCOPE_IDENTITY\s*\(\s*\)", Function(x) "last_insert_rowid()")
        s = Replace(s, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s*(NOT\s+NULL\s+)?PRIMARY\s+KEY(\s+CLUSTERED)?",
                    Function(x) "INTEGER PRIMARY KEY AUTOINCREMENT")
        ' SELECT [DISTINCT] TOP (n) ... -> SELECT [DISTINCT] ... LIMIT n, at the end of that (sub-)select.
        Do
            Dim m As String = Mask(s)
            ' TOP ... PERCENT and WITH TIES, which SQL Server accepts, are not handled here.
            Dim all = Regex.Matches(m, "\bSELECT(\s+DISTINCT)?\s+TOP\s*(\(\s*([^()]+?)\s*\)|(\d+))", Opts)
            If all.Count = 0 Then Return s
            Dim x As Match = all(all.Count - 1)
            Dim limit As String = If(x.Groups(3).Success, s.Substring(x.Groups(3).Index, x.Groups(3).Length), x.Groups(4).Value)
            Dim depth As Integer = 0, e As Integer = x.Index + x.Length
            While e < m.Length
                If m(e) = "("c Then depth += 1
                If m(e) = ")"c Then
                    If depth = 0 Then Exit While
                    depth -= 1
                End If
                If m(e) = ";"c AndAlso depth = 0 Then Exit While
                e += 1
            End While
            s = s.Substring(0, e).TrimEnd() & " LIMIT " & limit & If(e < s.Length, " ", "") & s.Substring(e)
            s = s.Substring(0, x.Index) & "SELECT" & x.Groups(1).Value & s.Substring(x.Index + x.Length)
        Loop
    End Function

    Private Function Replace(s As String, pattern As String, f As Func(Of Match, String)) As String
        Dim all = Regex.Matches(Mask(s), pattern, Opts)
        For i As Integer = all.Count - 1 To 0 Step -1
            s = s.Substring(0, all(i).Index) & f(all(i)) & s.Substring(all(i).Index + all(i).Length)
        Next
        Return s
    End Function

    Public Sub NonQuery(conn As Mono.Data.Sqlite.SqliteConnection, text As String)
        Using cmd As New Mono.Data.Sqlite.SqliteCommand(text, conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
