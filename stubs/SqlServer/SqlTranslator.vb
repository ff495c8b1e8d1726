' Stand-in for Microsoft SQL Server: turns the T-SQL text the program sends into what MariaDB runs.
' A procedure call (with or without EXEC, literal or @variable arguments) is parsed into a ProcCall;
' other statements are rewritten (WITH (NOLOCK), db..table, dbo., [names], N'...', + in UPDATE SET).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Public Class ProcArg
    Public Name As String       ' @name = value (named), else Nothing
    Public VarName As String    ' the argument is a variable (@p0): its value comes with the RPC
    Public Value As Object
End Class

Public Class ProcCall
    Public NameParts As New List(Of String)
    Public Args As New List(Of ProcArg)
End Class

Public Class SqlTranslator

    Private Shared ReadOnly RawWords() As String = {"SELECT", "INSERT", "UPDATE", "DELETE", "WITH", "CALL", "SHOW",
        "CREATE", "DROP", "ALTER", "TRUNCATE", "REPLACE", "DECLARE", "BEGIN", "COMMIT", "ROLLBACK", "IF", "WHILE", "PRINT", "("}

    ' Splits a batch at ';' and at line breaks followed by EXEC (outside quotes and brackets).
    Public Shared Function SplitStatements(ByVal text As String) As List(Of String)
        Dim result As New List(Of String)
        Dim sb As New StringBuilder()
        Dim i As Integer = 0
        While i < text.Length
            Dim ch As Char = text(i)
            If ch = "'"c OrElse ch = "["c OrElse ch = """"c Then
                Dim close As Char = If(ch = "["c, "]"c, ch)
                sb.Append(ch)
                i += 1
                While i < text.Length
                    sb.Append(text(i))
                    If text(i) = close Then
                        If i + 1 < text.Length AndAlso text(i + 1) = close Then
                            sb.Append(close)
                            i += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    i += 1
                End While
                i += 1
                Continue While
            End If
            If ch = ";"c Then
                result.Add(sb.ToString())
                sb.Clear()
                i += 1
                Continue While
            End If
            If ch = ControlChars.Cr OrElse ch = ControlChars.Lf Then
                Dim j As Integer = i
                While j < text.Length AndAlso Char.IsWhiteSpace(text(j))
                    j += 1
                End While
                Dim w As String = WordAt(text, j).ToUpperInvariant()
                If w = "EXEC" OrElse w = "EXECUTE" Then
                    result.Add(sb.ToString())
                    sb.Clear()
                    i = j
                    Continue While
                End If
            End If
            sb.Append(ch)
            i += 1
        End While
        result.Add(sb.ToString())
        result.RemoveAll(Function(s) s.Trim().Length = 0)
        Return result
    End Function

    Public Shared Function WordAt(ByVal s As String, ByVal p As Integer) As String
        Dim start As Integer = p
        While p < s.Length AndAlso (Char.IsLetterOrDigit(s(p)) OrElse s(p) = "_"c)
            p += 1
        End While
        If p = start AndAlso p < s.Length AndAlso s(p) = "("c Then Return "("
        Return s.Substring(start, p - start)
    End Function

    Public Shared Function FirstWord(ByVal stmt As String) As String
        Dim p As Integer = 0
        While p < stmt.Length AndAlso Char.IsWhiteSpace(stmt(p))
            p += 1
        End While
        Return WordAt(stmt, p).ToUpperInvariant()
    End Function

    Public Shared Function IsRawStatement(ByVal stmt As String) As Boolean
        Return Array.IndexOf(RawWords, FirstWord(stmt)) >= 0
    End Function

    ' ---- procedure calls ----

    Private Shared Sub SkipWs(ByVal s As String, ByRef p As Integer)
        While p < s.Length AndAlso Char.IsWhiteSpace(s(p))
            p += 1
        End While
    End Sub

    Private Shared Function ReadQuoted(ByVal s As String, ByRef p As Integer, ByVal close As Char) As String
        Dim sb As New StringBuilder()
        p += 1
        While p < s.Length
            If s(p) = close Then
                If p + 1 < s.Length AndAlso s(p + 1) = close Then
                    sb.Append(close)
                    p += 2
                    Continue While
                End If
                p += 1
                Return sb.ToString()
            End If
            sb.Append(s(p))
            p += 1
        End While
        Return sb.ToString()
    End Function

    Private Shared Function ReadBare(ByVal s As String, ByRef p As Integer) As String
        Dim start As Integer = p
        While p < s.Length AndAlso Not Char.IsWhiteSpace(s(p)) AndAlso ",;.'()=[""".IndexOf(s(p)) < 0
            p += 1
        End While
        Return s.Substring(start, p - start)
    End Function

    Private Shared Function ReadVar(ByVal s As String, ByRef p As Integer) As String
        Dim start As Integer = p
        p += 1
        While p < s.Length AndAlso (Char.IsLetterOrDigit(s(p)) OrElse "_@#$".IndexOf(s(p)) >= 0)
            p += 1
        End While
        Return s.Substring(start, p - start)
    End Function

    ' Reads one literal argument; False if the text is not an argument list.
    Private Shared Function ReadValue(ByVal s As String, ByRef p As Integer, ByVal arg As ProcArg) As Boolean
        If p >= s.Length Then Return False
        Dim ch As Char = s(p)
        If (ch = "N"c OrElse ch = "n"c) AndAlso p + 1 < s.Length AndAlso s(p + 1) = "'"c Then
            p += 1
            ch = "'"c
        End If
        If ch = "'"c Then
            arg.Value = ReadQuoted(s, p, "'"c)
            Return True
        End If
        If ch = "@"c Then
            arg.VarName = ReadVar(s, p)
            Return True
        End If
        Dim word As String = ReadBare(s, p)
        If word.Length = 0 Then Return False
        ' a decimal literal such as 0.328: ReadBare stops at '.', so take the rest
        If p < s.Length AndAlso s(p) = "."c AndAlso (word.Length = 0 OrElse Char.IsDigit(word(word.Length - 1)) OrElse word = "-") Then
            p += 1
            word &= "." & ReadBare(s, p)
        End If
        Dim u As String = word.ToUpperInvariant()
        ' DEFAULT is passed on as DBNull, so the procedure gets NULL, whereas SQL Server gives the
        ' parameter the default value declared for it.
        If u = "NULL" OrElse u = "DEFAULT" Then
            arg.Value = DBNull.Value
            Return True
        End If
        Dim l As Long
        If Long.TryParse(word, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, l) Then
            arg.Value = l
            Return True
        End If
        Dim d As Decimal
        If Decimal.TryParse(word, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
            arg.Value = d
            Return True
        End If
        arg.Value = word
        Return True
    End Function

    Public Shared Function ParseProcCall(ByVal s As String) As ProcCall
        Dim p As Integer = 0
        SkipWs(s, p)
        Dim w As String = WordAt(s, p).ToUpperInvariant()
        If w = "EXEC" OrElse w = "EXECUTE" Then
            p += w.Length
            SkipWs(s, p)
        End If
        ' EXEC @ret = proc ...
        If p < s.Length AndAlso s(p) = "@"c Then
            Dim save As Integer = p
            ReadVar(s, p)
            SkipWs(s, p)
            If p < s.Length AndAlso s(p) = "="c Then
                p += 1
                SkipWs(s, p)
            Else
                p = save
            End If
        End If
        Dim pc As New ProcCall()
        Do
            If p >= s.Length Then Exit Do
            If s(p) = "["c Then
                pc.NameParts.Add(ReadQuoted(s, p, "]"c))
            ElseIf s(p) = """"c Then
                pc.NameParts.Add(ReadQuoted(s, p, """"c))
            ElseIf s(p) = "."c Then
                pc.NameParts.Add("")
            Else
                pc.NameParts.Add(ReadBare(s, p))
            End If
            If p < s.Length AndAlso s(p) = "."c Then
                p += 1
                Continue Do
            End If
            Exit Do
        Loop
        If pc.NameParts.Count = 0 OrElse pc.NameParts(pc.NameParts.Count - 1).Trim().Length = 0 Then Return Nothing
        SkipWs(s, p)
        While p < s.Length
            Dim arg As New ProcArg()
            If s(p) = "@"c Then
                Dim name As String = ReadVar(s, p)
                SkipWs(s, p)
                If p < s.Length AndAlso s(p) = "="c Then
                    p += 1
                    SkipWs(s, p)
                    arg.Name = name
                    If Not ReadValue(s, p, arg) Then Return Nothing
                Else
                    arg.VarName = name
                End If
            ElseIf s(p) = ","c Then
                arg.Value = DBNull.Value   ' empty argument
            Else
                If Not ReadValue(s, p, arg) Then Return Nothing
            End If
            pc.Args.Add(arg)
            SkipWs(s, p)
            Dim kw As String = WordAt(s, p).ToUpperInvariant()
            ' OUTPUT or OUT is skipped and leaves no mark on the ProcArg, whereas in SQL Server it
            ' makes the variable receive the parameter's value when the procedure returns.
            If kw = "OUTPUT" OrElse kw = "OUT" Then
                p += kw.Length
                SkipWs(s, p)
            End If
            If p >= s.Length Then Exit While
            If s(p) <> ","c Then Return Nothing
            p += 1
            SkipWs(s, p)
        End While
        Return pc
    End Function

    ' ---- raw statements ----

    Public Shared Function TranslateRaw(ByVal stmt As String) As String
        Dim s As String = stmt.Trim()
        ' Only the SET assignments of an UPDATE are rewritten to CONCAT, and only when a term
        ' begins with a quoted literal; elsewhere + between strings reaches MariaDB unchanged,
        ' where it adds them as numbers instead of joining the text as SQL Server does.
        If FirstWord(s) = "UPDATE" Then s = ConcatInUpdateSet(s)
        Dim limit As String = Nothing
        ' Only a literal number right after the leading SELECT becomes LIMIT; TOP in a subquery,
        ' after DISTINCT or with a variable stays in the text, which SQL Server accepts but
        ' MariaDB does not know.
        Dim m As Match = Regex.Match(s, "^SELECT\s+TOP\s*\(?\s*(\d+)\s*\)?\s", RegexOptions.IgnoreCase)
        If m.Success Then
            limit = m.Groups(1).Value
            s = "SELECT " & s.Substring(m.Length)
        End If
        Dim out As New StringBuilder()
        Dim code As New StringBuilder()
        Dim i As Integer = 0
        While i < s.Length
            If s(i) = "'"c Then
                ' N'...' -> '...'
                If code.Length > 0 AndAlso (code(code.Length - 1) = "N"c OrElse code(code.Length - 1) = "n"c) AndAlso
                   (code.Length = 1 OrElse Not (Char.IsLetterOrDigit(code(code.Length - 2)) OrElse code(code.Length - 2) = "_"c)) Then
                    code.Length -= 1
                End If
                out.Append(TranslateCode(code.ToString()))
                code.Clear()
                Dim lit As String = ReadQuoted(s, i, "'"c)
                out.Append("'").Append(lit.Replace("\", "\\").Replace("'", "''")).Append("'")
                Continue While
            End If
            code.Append(s(i))
            i += 1
        End While
        out.Append(TranslateCode(code.ToString()))
        If limit IsNot Nothing Then out.Append(" LIMIT ").Append(limit)
        Return out.ToString()
    End Function

    Private Shared Function TranslateCode(ByVal c As String) As String
        c = Regex.Replace(c, "\bWITH\s*\(\s*NOLOCK\s*\)", "", RegexOptions.IgnoreCase)
        c = Regex.Replace(c, "\(\s*NOLOCK\s*\)", "", RegexOptions.IgnoreCase)
        c = Regex.Replace(c, "\.\.", ".")
        c = Regex.Replace(c, "\.\s*\[?dbo\]?\s*\.", ".", RegexOptions.IgnoreCase)
        c = Regex.Replace(c, "(?<![\w\]\.`])\[?dbo\]?\.", "", RegexOptions.IgnoreCase)
        c = Regex.Replace(c, "\[([^\]]*)\]", "`$1`")
        c = Regex.Replace(c, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        ' In MariaDB, NOW() without an argument has whole-second precision, whereas SQL Server's
        ' GETDATE keeps fractions of a second.
        c = Regex.Replace(c, "\bGETDATE\s*\(\s*\)", "NOW()", RegexOptions.IgnoreCase)
        Return c
    End Function

    ' Splits at a character outside quotes, brackets and parentheses.
    Private Shared Function SplitTopLevel(ByVal s As String, ByVal sep As Char) As List(Of String)
        Dim parts As New List(Of String)
        Dim depth As Integer = 0
        Dim start As Integer = 0
        Dim i As Integer = 0
        While i < s.Length
            Dim ch As Char = s(i)
            If ch = "'"c OrElse ch = "["c Then
                ReadQuoted(s, i, If(ch = "["c, "]"c, "'"c))
                Continue While
            End If
            If ch = "("c Then depth += 1
            If ch = ")"c Then depth -= 1
            If ch = sep AndAlso depth = 0 Then
                parts.Add(s.Substring(start, i - start))
                start = i + 1
            End If
            i += 1
        End While
        parts.Add(s.Substring(start))
        Return parts
    End Function

    ' Position of a keyword outside quotes/parentheses, or -1.
    Private Shared Function FindKeyword(ByVal s As String, ByVal word As String, ByVal from As Integer) As Integer
        Dim depth As Integer = 0
        Dim i As Integer = from
        While i < s.Length
            Dim ch As Char = s(i)
            If ch = "'"c OrElse ch = "["c Then
                ReadQuoted(s, i, If(ch = "["c, "]"c, "'"c))
                Continue While
            End If
            If ch = "("c Then depth += 1
            If ch = ")"c Then depth -= 1
            If depth = 0 AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(s(i - 1)) OrElse s(i - 1) = "_"c)) AndAlso
               String.Compare(WordAt(s, i), word, StringComparison.OrdinalIgnoreCase) = 0 Then
                Return i
            End If
            i += 1
        End While
        Return -1
    End Function

    ' UPDATE t SET a = a + 'x' WHERE ... -> SET a = CONCAT(a, 'x')
    Private Shared Function ConcatInUpdateSet(ByVal s As String) As String
        Dim setPos As Integer = FindKeyword(s, "SET", 0)
        If setPos < 0 Then Return s
        Dim bodyStart As Integer = setPos + 3
        Dim wherePos As Integer = FindKeyword(s, "WHERE", bodyStart)
        Dim bodyEnd As Integer = If(wherePos < 0, s.Length, wherePos)
        Dim body As String = s.Substring(bodyStart, bodyEnd - bodyStart)
        Dim assigns As List(Of String) = SplitTopLevel(body, ","c)
        Dim changed As Boolean = False
        For k As Integer = 0 To assigns.Count - 1
            Dim eq As List(Of String) = SplitTopLevel(assigns(k), "="c)
            If eq.Count <> 2 Then Continue For
            Dim terms As List(Of String) = SplitTopLevel(eq(1), "+"c)
            If terms.Count < 2 Then Continue For
            Dim anyText As Boolean = terms.Exists(Function(t) t.Trim().StartsWith("'") OrElse t.Trim().StartsWith("N'", StringComparison.OrdinalIgnoreCase))
            If Not anyText Then Continue For
            assigns(k) = eq(0) & "= CONCAT(" & String.Join(", ", terms.ConvertAll(Function(t) t.Trim())) & ") "
            changed = True
        Next
        If Not changed Then Return s
        Return s.Substring(0, bodyStart) & " " & String.Join(",", assigns) & s.Substring(bodyEnd)
    End Function

End Class
