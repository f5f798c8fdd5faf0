' Stand-in for SQL Server's dialect: the program's given SQL is T-SQL; MariaDB (sql_mode MSSQL) runs it after
' ToMariaDb has turned the constructs the jobs use into MariaDB's. Used by every command made for MariaDB (the
' SubSonic stand-in's DataService and the SQL helper GalmelioMais.Core.SQL). The text is split into tokens, so
' string literals, [names] and comments are never rewritten.
Imports System.Globalization

Namespace SubSonic

    Public Module TSql

        Private Enum TokKind
            Space
            Str
            Name
            Word
            Punct
            Group
        End Enum

        Private Class Tok
            Public Kind As TokKind
            Public Text As String
            ''' <summary>The token is a text value (a string literal, a CAST to text, a concatenation).</summary>
            Public IsText As Boolean
            Public Sub New(k As TokKind, t As String, Optional isText As Boolean = False)
                Kind = k : Text = t : Me.IsText = isText
            End Sub
            Public Function Matches(s As String) As Boolean
                Return (Kind = TokKind.Word OrElse Kind = TokKind.Punct) AndAlso String.Equals(Text, s, StringComparison.OrdinalIgnoreCase)
            End Function
        End Class

        ''' <summary>
        ''' The statement in MariaDB's dialect: CONVERT(DATETIME, 'dd-MM-yyyy' or 'dd/MM/yyyy' [time], 105) → a
        ''' DATETIME; ISNULL(a, b) → IFNULL(a, b); GETDATE() → NOW(); SCOPE_IDENTITY() → LAST_INSERT_ID(); CAST(x AS VARCHAR) → CAST(x AS CHAR);
        ''' '+' next to a text value → '||' (concatenation in sql_mode MSSQL); DELETE Table WHERE … → DELETE FROM
        ''' Table WHERE …; the default schema of three- and four-part names (Db.dbo.X, [Db].[dbo].X) dropped.
        ''' </summary>
        Public Function ToMariaDb(sql As String) As String
            If String.IsNullOrEmpty(sql) Then Return sql
            Return Render(Rewrite(Tokenize(sql)))
        End Function

        Private Function Tokenize(s As String) As List(Of Tok)
            Dim l As New List(Of Tok)
            Dim i = 0
            While i < s.Length
                Dim c = s(i), j = i + 1
                If Char.IsWhiteSpace(c) Then
                    While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                    l.Add(New Tok(TokKind.Space, s.Substring(i, j - i)))
                ElseIf c = "-"c AndAlso j < s.Length AndAlso s(j) = "-"c Then
                    j = s.IndexOf(ChrW(10), i) : If j < 0 Then j = s.Length
                    l.Add(New Tok(TokKind.Space, s.Substring(i, j - i)))
                ElseIf c = "/"c AndAlso j < s.Length AndAlso s(j) = "*"c Then
                    j = s.IndexOf("*/", i + 2, StringComparison.Ordinal) : j = If(j < 0, s.Length, j + 2)
                    l.Add(New Tok(TokKind.Space, s.Substring(i, j - i)))
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < s.Length AndAlso s(j) = "'"c AndAlso
                                         (l.Count = 0 OrElse l.Last().Kind <> TokKind.Word)) Then
                    If c <> "'"c Then j += 1
                    While j < s.Length
                        If s(j) = "'"c Then
                            If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then j += 1 Else Exit While
                        End If
                        j += 1
                    End While
                    j = Math.Min(j + 1, s.Length)
                    l.Add(New Tok(TokKind.Str, s.Substring(i, j - i), True))
                ElseIf c = "["c OrElse c = """"c OrElse c = "`"c Then
                    j = s.IndexOf(If(c = "["c, "]"c, c), j) : j = If(j < 0, s.Length, j + 1)
                    l.Add(New Tok(TokKind.Name, s.Substring(i, j - i)))
                ElseIf IsWordChar(c) Then
                    While j < s.Length AndAlso IsWordChar(s(j)) : j += 1 : End While
                    l.Add(New Tok(TokKind.Word, s.Substring(i, j - i)))
                Else
                    l.Add(New Tok(TokKind.Punct, c.ToString()))
                End If
                i = j
            End While
            Return l
        End Function

        Private Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
        End Function

        Private Function Render(l As IEnumerable(Of Tok)) As String
            Return String.Concat(l.Select(Function(t) t.Text))
        End Function

        Private Function LastSignificant(l As List(Of Tok)) As Integer
            For k = l.Count - 1 To 0 Step -1
                If l(k).Kind <> TokKind.Space Then Return k
            Next
            Return -1
        End Function

        Private Function NextSignificant(l As List(Of Tok), from As Integer) As Integer
            For k = from To l.Count - 1
                If l(k).Kind <> TokKind.Space Then Return k
            Next
            Return -1
        End Function

        Private ReadOnly Functions As New HashSet(Of String)({"CONVERT", "ISNULL", "GETDATE", "SCOPE_IDENTITY", "CAST"}, StringComparer.OrdinalIgnoreCase)

        ''' <summary>The tokens rewritten; each parenthesised part becomes one Group token.</summary>
        Private Function Rewrite(toks As List(Of Tok)) As List(Of Tok)
            Dim out As New List(Of Tok)
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                If t.Matches("(") Then
                    Dim depth = 0, j = i
                    Do
                        If toks(j).Matches("(") Then depth += 1
                        If toks(j).Matches(")") Then depth -= 1
                        j += 1
                    Loop While j < toks.Count AndAlso depth > 0
                    Dim inner = Rewrite(toks.GetRange(i + 1, Math.Max(0, j - i - 2)))
                    Dim f = LastSignificant(out)
                    If f >= 0 AndAlso out(f).Kind = TokKind.Word AndAlso Functions.Contains(out(f).Text) Then
                        Dim name = out(f).Text.ToUpperInvariant()
                        out.RemoveRange(f, out.Count - f)
                        out.Add(CallOf(name, inner))
                    Else
                        out.Add(New Tok(TokKind.Group, "(" & Render(inner) & ")", inner.Any(Function(x) x.Text = "||") OrElse IsOneText(inner)))
                    End If
                    i = j
                    Continue While
                End If
                ' The default schema: Db.dbo.X is Db.X (a MariaDB database has no schemas).
                If (t.Matches("dbo") OrElse (t.Kind = TokKind.Name AndAlso t.Text.Equals("[dbo]", StringComparison.OrdinalIgnoreCase))) AndAlso
                   i + 1 < toks.Count AndAlso toks(i + 1).Matches(".") Then
                    i += 2
                    Continue While
                End If
                ' DELETE Table WHERE … (no FROM) is DELETE FROM Table WHERE ….
                If t.Matches("DELETE") AndAlso (LastSignificant(out) < 0 OrElse out(LastSignificant(out)).Matches(";")) Then
                    Dim k = NextSignificant(toks, i + 1)
                    If k >= 0 AndAlso (toks(k).Kind = TokKind.Word OrElse toks(k).Kind = TokKind.Name) AndAlso Not toks(k).Matches("FROM") Then
                        While k + 2 < toks.Count AndAlso toks(k + 1).Matches(".") : k += 2 : End While
                        Dim n = NextSignificant(toks, k + 1)
                        If n < 0 OrElse Not toks(n).Matches("FROM") Then out.Add(t) : out.Add(New Tok(TokKind.Space, " ")) : t = New Tok(TokKind.Word, "FROM")
                    End If
                End If
                out.Add(t)
                i += 1
            End While
            ' '+' next to a text value concatenates.
            For k = 0 To out.Count - 1
                If out(k).Matches("+") Then
                    Dim p = LastSignificant(out.GetRange(0, k)), n = NextSignificant(out, k + 1)
                    If (p >= 0 AndAlso out(p).IsText) OrElse (n >= 0 AndAlso out(n).IsText) Then out(k) = New Tok(TokKind.Punct, "||")
                End If
            Next
            Return out
        End Function

        ''' <summary>The tokens are one text value.</summary>
        Private Function IsOneText(l As List(Of Tok)) As Boolean
            Dim v = l.Where(Function(x) x.Kind <> TokKind.Space).ToList()
            Return v.Count = 1 AndAlso v(0).IsText
        End Function

        ''' <summary>A call of one of the Functions, its arguments already rewritten.</summary>
        Private Function CallOf(name As String, inner As List(Of Tok)) As Tok
            Dim args As New List(Of List(Of Tok)) From {New List(Of Tok)}
            For Each x In inner
                If x.Matches(",") Then args.Add(New List(Of Tok)) Else args.Last().Add(x)
            Next
            Dim a = args.Select(Function(x) Render(x).Trim()).ToList()
            Select Case name
                Case "GETDATE"
                    If a.Count = 1 AndAlso a(0) = "" Then Return New Tok(TokKind.Group, "NOW()")
                Case "SCOPE_IDENTITY"
                    If a.Count = 1 AndAlso a(0) = "" Then Return New Tok(TokKind.Group, "LAST_INSERT_ID()")
                Case "ISNULL"
                    If a.Count = 2 Then Return New Tok(TokKind.Group, "IFNULL(" & a(0) & ", " & a(1) & ")", IsOneText(args(0)) OrElse IsOneText(args(1)))
                Case "CONVERT"
                    If a.Count >= 2 AndAlso (a(0).StartsWith("DATE", StringComparison.OrdinalIgnoreCase) OrElse a(0).Equals("SMALLDATETIME", StringComparison.OrdinalIgnoreCase)) Then
                        Return New Tok(TokKind.Group, DateOf(a(1), If(a.Count > 2, a(2), "")))
                    End If
                Case "CAST"
                    Dim asAt = inner.FindLastIndex(Function(x) x.Matches("AS"))
                    If asAt >= 0 Then
                        Dim type = Render(inner.Skip(asAt + 1)).Trim()
                        If type.StartsWith("VARCHAR", StringComparison.OrdinalIgnoreCase) OrElse type.StartsWith("NVARCHAR", StringComparison.OrdinalIgnoreCase) Then
                            Return New Tok(TokKind.Group, "CAST(" & Render(inner.Take(asAt)).Trim() & " AS CHAR" & type.Substring(type.IndexOf("VARCHAR", StringComparison.OrdinalIgnoreCase) + 7) & ")", True)
                        End If
                    End If
            End Select
            Return New Tok(TokKind.Group, name & "(" & Render(inner) & ")")
        End Function

        Private ReadOnly DayFirst As String() = {"d-M-yyyy", "d/M/yyyy", "d.M.yyyy", "d-M-yyyy H:m:s", "d/M/yyyy H:m:s", "d-M-yyyy H:m", "d/M/yyyy H:m",
                                                  "yyyy-M-d", "yyyy-M-d H:m:s", "yyyyMMdd"}

        ''' <summary>CONVERT(DATETIME, x, style): a day-first text literal (styles 103/105, also as the culture pt-PT
        ''' writes it: dd/MM/yyyy [HH:mm:ss]) is read here; any other value is read by MariaDB day first.</summary>
        Private Function DateOf(value As String, style As String) As String
            If value.StartsWith("'") AndAlso value.EndsWith("'") AndAlso value.Length >= 2 Then
                Dim d As Date
                If Date.TryParseExact(value.Substring(1, value.Length - 2).Trim(), DayFirst, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                    Return "CAST('" & d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "' AS DATETIME)"
                End If
            End If
            If style = "" Then Return "CAST(" & value & " AS DATETIME)"
            Return "STR_TO_DATE(REPLACE(" & value & ", '/', '-'), '%d-%m-%Y')"
        End Function

    End Module

End Namespace
