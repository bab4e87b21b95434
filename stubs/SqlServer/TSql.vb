' TSql: the rewriting done by the SQL Server stand-in before a statement goes on to MariaDB. Only
' what MariaDB reads otherwise is changed: [bracketed] and "quoted" names become `backticked`,
' string concatenation with + becomes CONCAT, TOP n becomes LIMIT n, GETDATE, ISNULL, LEN,
' SCOPE_IDENTITY and @@IDENTITY become their MariaDB names, a date column minus n days becomes
' DATE_SUB, backslashes in string literals are doubled (MariaDB reads them as escapes), and the
' session SET options that MariaDB lacks are dropped.
Imports System.Text.RegularExpressions

Public Module TSql

    Private Class Node
        ''' <summary>"s" string literal, "w" word or name, "n" number, " " space, "(" group, "p" other.</summary>
        Public Kind As Char
        Public Text As String
        ''' <summary>A group's content, between its parentheses.</summary>
        Public Items As List(Of Node)
        ''' <summary>Set on a CONCAT made here, so that a chain around it counts as text too.</summary>
        Public IsText As Boolean
    End Class

    Private ReadOnly Renamed As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"GETDATE", "NOW"}, {"GETUTCDATE", "UTC_TIMESTAMP"}, {"ISNULL", "IFNULL"}, {"LEN", "CHAR_LENGTH"},
        {"SCOPE_IDENTITY", "LAST_INSERT_ID"}, {"NEWID", "UUID"}}

    Private ReadOnly SetOptions As New Regex("\bSET\s+(NOCOUNT|FMTONLY|NO_BROWSETABLE|XACT_ABORT|ARITHABORT|QUOTED_IDENTIFIER|CONCAT_NULL_YIELDS_NULL|ANSI_\w+|TEXTSIZE)\s+(ON|OFF|-?\d+)\s*;?", RegexOptions.IgnoreCase)

    Public Function ToMariaDb(sql As String) As String
        Dim pos As Integer = 0
        Return Render(Rewrite(Parse(SetOptions.Replace(sql, ""), pos)))
    End Function

    Private Function Tok(kind As Char, text As String) As Node
        Return New Node With {.Kind = kind, .Text = text}
    End Function

    ''' <summary>Tokens up to the closing parenthesis of the current group, or the end.</summary>
    Private Function Parse(s As String, ByRef pos As Integer) As List(Of Node)
        Dim list As New List(Of Node)
        While pos < s.Length
            Dim c As Char = s(pos)
            Dim start As Integer = pos
            If c = ")"c Then
                pos += 1
                Return list
            ElseIf c = "("c Then
                pos += 1
                list.Add(New Node With {.Kind = "("c, .Items = Parse(s, pos)})
            ElseIf Char.IsWhiteSpace(c) Then
                While pos < s.Length AndAlso Char.IsWhiteSpace(s(pos))
                    pos += 1
                End While
                list.Add(Tok(" "c, s.Substring(start, pos - start)))
            ElseIf c = "'"c OrElse (Char.ToUpperInvariant(c) = "N"c AndAlso pos + 1 < s.Length AndAlso s(pos + 1) = "'"c) Then
                pos = s.IndexOf("'"c, pos) + 1
                Do
                    Dim e As Integer = s.IndexOf("'"c, pos)
                    pos = If(e < 0, s.Length, e + 1)
                    If e < 0 OrElse pos >= s.Length OrElse s(pos) <> "'"c Then Exit Do
                    pos += 1
                Loop
                list.Add(Tok("s"c, s.Substring(start, pos - start).Replace("\", "\\")))
            ElseIf c = "["c OrElse c = """"c Then
                Dim e As Integer = s.IndexOf(If(c = "["c, "]"c, """"c), pos + 1)
                If e < 0 Then e = s.Length
                list.Add(Tok("w"c, "`" & s.Substring(pos + 1, e - pos - 1).Replace("`", "``") & "`"))
                pos = Math.Min(e + 1, s.Length)
            ElseIf c = "-"c AndAlso pos + 1 < s.Length AndAlso s(pos + 1) = "-"c Then
                ' A line comment: MariaDB wants a space after the dashes, so it is left out.
                Dim e As Integer = s.IndexOf(vbLf, pos)
                pos = If(e < 0, s.Length, e)
                list.Add(Tok(" "c, " "))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While pos < s.Length AndAlso (Char.IsLetterOrDigit(s(pos)) OrElse "_@#$.".IndexOf(s(pos)) >= 0)
                    pos += 1
                End While
                list.Add(Tok("w"c, s.Substring(start, pos - start)))
            ElseIf Char.IsDigit(c) Then
                While pos < s.Length AndAlso (Char.IsDigit(s(pos)) OrElse s(pos) = "."c)
                    pos += 1
                End While
                list.Add(Tok("n"c, s.Substring(start, pos - start)))
            Else
                pos += 1
                list.Add(Tok("p"c, c.ToString))
            End If
        End While
        Return list
    End Function

    Private Function Render(list As List(Of Node)) As String
        Dim sb As New Text.StringBuilder
        For Each n As Node In list
            If n.Kind = "("c Then
                sb.Append("(").Append(Render(n.Items)).Append(")")
            Else
                sb.Append(n.Text)
            End If
        Next
        Return sb.ToString
    End Function

    ''' <summary>Index of the first node at or after i that is not a space.</summary>
    Private Function NextItem(list As List(Of Node), i As Integer) As Integer
        While i < list.Count AndAlso list(i).Kind = " "c
            i += 1
        End While
        Return i
    End Function

    Private Function Rewrite(list As List(Of Node)) As List(Of Node)
        For Each n As Node In list
            If n.Kind = "("c Then n.Items = Rewrite(n.Items)
        Next
        Dim i As Integer = 0
        While i < list.Count
            Dim n As Node = list(i)
            Dim j As Integer = NextItem(list, i + 1)
            Dim nxt As Node = If(j < list.Count, list(j), Nothing)
            If n.Kind = "w"c AndAlso nxt IsNot Nothing AndAlso nxt.Kind = "("c Then
                ' MariaDB reads a function name only when the parenthesis follows it directly.
                list.RemoveRange(i + 1, j - i - 1)
                If Renamed.ContainsKey(n.Text) Then n.Text = Renamed(n.Text)
            ElseIf n.Kind = "w"c AndAlso n.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                n.Text = "LAST_INSERT_ID()"
            ElseIf n.Kind = "w"c AndAlso n.Text.Equals("TOP", StringComparison.OrdinalIgnoreCase) AndAlso nxt IsNot Nothing AndAlso
                    (nxt.Kind = "n"c OrElse nxt.Kind = "("c) Then
                ' SELECT TOP n ... becomes SELECT ... LIMIT n, put before the statement's end.
                Dim limit As String = " LIMIT " & Render(New List(Of Node) From {nxt})
                list.RemoveRange(i, j - i + 1)
                Dim e As Integer = list.FindIndex(i, Function(x) x.Kind = "p"c AndAlso x.Text = ";")
                list.Insert(If(e < 0, list.Count, e), Tok("w"c, limit))
                Continue While
            ElseIf n.Kind = "w"c AndAlso n.Text.Split("."c).Last.StartsWith("Fecha", StringComparison.OrdinalIgnoreCase) AndAlso
                    nxt IsNot Nothing AndAlso nxt.Kind = "p"c AndAlso nxt.Text = "-" Then
                ' A date minus a number of days.
                Dim k As Integer = NextItem(list, j + 1)
                If k < list.Count AndAlso list(k).Kind = "n"c Then
                    list(i) = Tok("w"c, "DATE_SUB(" & n.Text & ", INTERVAL " & list(k).Text & " DAY)")
                    list.RemoveRange(i + 1, k - i)
                End If
            End If
            i += 1
        End While
        Return Concat(list)
    End Function

    ''' <summary>End (exclusive) of the operand that starts at i, or -1 where none starts.</summary>
    Private Function OperandEnd(list As List(Of Node), i As Integer) As Integer
        If i >= list.Count Then Return -1
        Select Case list(i).Kind
            Case "s"c, "n"c, "("c : Return i + 1
            Case "w"c : Return If(i + 1 < list.Count AndAlso list(i + 1).Kind = "("c, i + 2, i + 1)
        End Select
        Return -1
    End Function

    Private Function IsText(list As List(Of Node), i As Integer) As Boolean
        Dim n As Node = list(i)
        If n.Kind = "s"c OrElse n.IsText Then Return True
        If n.Kind = "("c Then
            Dim inner As List(Of Node) = n.Items.Where(Function(x) x.Kind <> " "c).ToList
            Return inner.Count > 0 AndAlso (inner(0).Kind = "s"c OrElse inner(0).IsText) AndAlso OperandEnd(inner, 0) = inner.Count
        End If
        Return False
    End Function

    ''' <summary>a + 'b' + c, where one operand is text, becomes CONCAT(a, 'b', c).</summary>
    Private Function Concat(list As List(Of Node)) As List(Of Node)
        Dim result As New List(Of Node)
        Dim i As Integer = 0
        While i < list.Count
            Dim e As Integer = OperandEnd(list, i)
            If e < 0 Then
                result.Add(list(i))
                i += 1
                Continue While
            End If
            Dim parts As New List(Of Node)
            parts.AddRange(list.GetRange(i, e - i))
            Dim text As Boolean = IsText(list, i)
            Dim count As Integer = 1
            Dim j As Integer = e
            Do
                Dim k As Integer = NextItem(list, j)
                If k >= list.Count OrElse list(k).Kind <> "p"c OrElse list(k).Text <> "+" Then Exit Do
                k = NextItem(list, k + 1)
                Dim e2 As Integer = OperandEnd(list, k)
                If e2 < 0 Then Exit Do
                parts.Add(Tok("p"c, ", "))
                parts.AddRange(list.GetRange(k, e2 - k))
                text = text OrElse IsText(list, k)
                count += 1
                j = e2
            Loop
            If count > 1 AndAlso text Then
                result.Add(New Node With {.Kind = "w"c, .Text = "CONCAT", .IsText = True})
                result.Add(New Node With {.Kind = "("c, .Items = parts})
                i = j
            Else
                result.AddRange(list.GetRange(i, e - i))
                i = e
            End If
        End While
        Return result
    End Function

End Module
