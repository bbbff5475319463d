' Stand-in for Microsoft SQL Server used for runs and tests: splits T-SQL and translates the small subset used here to SQLite.
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>T-SQL text with its string literals taken out (as placeholders) and comments removed.</summary>
Friend Class MaskedSql
    Public Text As String
    Public Literals As New List(Of String)

    Public Const Mark1 As Char = ChrW(1)
    Public Const Mark2 As Char = ChrW(2)

    ''' <summary>Puts the string literals back into a piece of protected text.</summary>
    Public Function Restore(s As String) As String
        Return Regex.Replace(s, Mark1 & "(\d+)" & Mark2, Function(m) Literals(Integer.Parse(m.Groups(1).Value)))
    End Function

    Public Shared Function Make(sql As String) As MaskedSql
        Dim p As New MaskedSql()
        Dim sb As New StringBuilder()
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            If c = "'"c Then
                Dim j = i + 1
                While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                            j += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    j += 1
                End While
                Dim lit = sql.Substring(i, Math.Min(j + 1, sql.Length) - i)
                If Not lit.EndsWith("'") OrElse lit.Length < 2 Then lit &= "'"
                ' N'...' -> '...'
                If sb.Length > 0 AndAlso (sb(sb.Length - 1) = "N"c OrElse sb(sb.Length - 1) = "n"c) AndAlso
                   (sb.Length = 1 OrElse Not IsWordChar(sb(sb.Length - 2))) Then
                    sb.Length -= 1
                End If
                sb.Append(Mark1).Append(p.Literals.Count).Append(Mark2)
                p.Literals.Add(lit)
                i = j + 1
            ElseIf c = "["c Then
                Dim j = sql.IndexOf("]"c, i + 1)
                If j < 0 Then j = sql.Length - 1
                sb.Append(sql, i, j - i + 1)
                i = j + 1
            ElseIf c = """"c Then
                Dim j = sql.IndexOf(""""c, i + 1)
                If j < 0 Then j = sql.Length - 1
                sb.Append(sql, i, j - i + 1)
                i = j + 1
            ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                Dim j = sql.IndexOf(ControlChars.Lf, i)
                If j < 0 Then j = sql.Length
                sb.Append(" "c)
                i = j
            ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                j = If(j < 0, sql.Length, j + 2)
                sb.Append(" "c)
                i = j
            Else
                sb.Append(c)
                i += 1
            End If
        End While
        p.Text = sb.ToString()
        Return p
    End Function

    Public Shared Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
    End Function
End Class

Friend Module SqlText
    Private Const RO As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    ''' <summary>Splits a script into batches at lines holding only GO.</summary>
    Public Function SplitGo(script As String) As List(Of String)
        Dim batches As New List(Of String)
        Dim sb As New StringBuilder()
        For Each line In script.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
            ' A line reading GO n is not taken as a separator, unlike sqlcmd, which runs the batch
            ' n times.
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                batches.Add(sb.ToString())
                sb.Clear()
            Else
                sb.Append(line).Append(vbLf)
            End If
        Next
        batches.Add(sb.ToString())
        Return batches.Where(Function(b) b.Trim().Length > 0).ToList()
    End Function

    ''' <summary>Splits protected text into statements at ';' outside brackets and parentheses.</summary>
    Public Function SplitStatements(text As String) As List(Of String)
        Dim result As New List(Of String)
        Dim sb As New StringBuilder()
        Dim depth = 0
        Dim i = 0
        While i < text.Length
            Dim c = text(i)
            If c = "["c OrElse c = """"c Then
                Dim j = text.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                If j < 0 Then j = text.Length - 1
                sb.Append(text, i, j - i + 1)
                i = j + 1
                Continue While
            End If
            If c = "("c Then depth += 1
            If c = ")"c Then depth = Math.Max(0, depth - 1)
            If c = ";"c AndAlso depth = 0 Then AddStatement(result, sb) Else sb.Append(c)
            i += 1
        End While
        AddStatement(result, sb)
        Return result
    End Function

    Private Sub AddStatement(list As List(Of String), sb As StringBuilder)
        Dim s = sb.ToString().Trim()
        If s.Length > 0 Then list.Add(s)
        sb.Clear()
    End Sub

    ''' <summary>Translates one protected statement to SQLite (literals still as placeholders).</summary>
    Public Function Translate(s As String, mainDb As String) As String
        ' three-part names: X.dbo.Y / X..Y -> X.Y (main. for the connection's own database)
        s = Regex.Replace(s, "(\[(?<db>\w+)\]|\b(?<db>[A-Za-z_]\w*))\s*\.\s*(\[dbo\]|\bdbo)?\s*\.\s*(?=[\[\w""])",
                          Function(m)
                              Dim db = m.Groups("db").Value
                              If mainDb IsNot Nothing AndAlso db.Equals(mainDb, StringComparison.OrdinalIgnoreCase) Then Return "main."
                              Return m.Groups(1).Value & "."
                          End Function, RO)
        s = Regex.Replace(s, "\[dbo\]\s*\.\s*", "", RO)
        s = Regex.Replace(s, "\bdbo\s*\.\s*", "", RO)
        ' last_insert_rowid() gives 0 when the connection has inserted nothing, where
        ' SCOPE_IDENTITY() gives NULL.
        s = Regex.Replace(s, "\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RO)
        ' The milliseconds are always .000, while GETDATE() carries fractions of a second.
        s = Regex.Replace(s, "\bGETDATE\s*\(\s*\)", "strftime('%Y-%m-%d %H:%M:%S.000','now','localtime')", RO)
        s = Regex.Replace(s, "\b(N?VARCHAR)\s*\(\s*MAX\s*\)", "$1(2147483647)", RO)
        s = Regex.Replace(s, "\bISNULL\s*\(", "IFNULL(", RO)
        ' SQLite's LENGTH counts trailing spaces and LEN ignores them, so for 'ab  ' LEN gives 2
        ' and LENGTH gives 4.
        s = Regex.Replace(s, "\bLEN\s*\(", "LENGTH(", RO)
        s = TranslateTop(s)
        ' an IDENTITY primary key column becomes SQLite's INTEGER PRIMARY KEY AUTOINCREMENT
        s = Regex.Replace(s, "\b\w+\s+IDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?(\s+NOT\s+NULL)?\s+PRIMARY\s+KEY\b", "INTEGER PRIMARY KEY AUTOINCREMENT", RO)
        ' The IDENTITY rewrite above drops the seed and increment, so a column declared
        ' IDENTITY(100,5) numbers rows 1, 2, 3 in SQLite, not 100, 105, 110.
        Return s
    End Function

    ''' <summary>SELECT [DISTINCT] TOP n ... -> SELECT [DISTINCT] ... LIMIT n (at the end of its query or sub-query).</summary>
    Private Function TranslateTop(s As String) As String
        ' Only a literal count is matched, so TOP (@n) stays as written.
        Dim rx As New Regex("\bSELECT(\s+DISTINCT)?\s+TOP\s*(\(\s*(?<n>\d+)\s*\)|(?<n>\d+))\s*", RO)
        Do
            Dim m = rx.Match(s)
            If Not m.Success Then Return s
            Dim n = m.Groups("n").Value
            Dim head = s.Substring(0, m.Index) & "SELECT" & m.Groups(1).Value & " "
            Dim tail = s.Substring(m.Index + m.Length)
            ' find the end of this query: the ')' closing an enclosing parenthesis, else the end
            Dim depth = 0
            Dim endPos = tail.Length
            For i = 0 To tail.Length - 1
                If tail(i) = "("c Then depth += 1
                If tail(i) = ")"c Then
                    If depth = 0 Then endPos = i : Exit For
                    depth -= 1
                End If
            Next
            s = head & tail.Substring(0, endPos).TrimEnd() & " LIMIT " & n & tail.Substring(endPos)
        Loop
    End Function

    Public Function Unquote(name As String) As String
        name = name.Trim()
        If name.Length >= 2 AndAlso ((name(0) = "["c AndAlso name(name.Length - 1) = "]"c) OrElse (name(0) = """"c AndAlso name(name.Length - 1) = """"c)) Then
            Return name.Substring(1, name.Length - 2)
        End If
        Return name
    End Function

    ''' <summary>Splits at a separator outside parentheses and brackets.</summary>
    Public Function SplitTopLevel(s As String, sep As Char) As List(Of String)
        Dim parts As New List(Of String)
        Dim depth = 0
        Dim inBracket = False
        Dim start = 0
        For i = 0 To s.Length - 1
            Dim c = s(i)
            If inBracket Then
                If c = "]"c Then inBracket = False
                Continue For
            End If
            If c = "["c Then inBracket = True
            If c = "("c Then depth += 1
            If c = ")"c Then depth -= 1
            If c = sep AndAlso depth = 0 Then
                parts.Add(s.Substring(start, i - start))
                start = i + 1
            End If
        Next
        parts.Add(s.Substring(start))
        Return parts
    End Function
End Module
