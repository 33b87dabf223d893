' Part of the SQL Server stand-in, which stands in for Microsoft SQL Server (it can't be had here):
' turns the program's T-SQL into PostgreSQL. Only the constructs that PostgreSQL does not take as
' written are rewritten: [brackets], TOP n, CONVERT with a type and a style, ISNULL, the dbo.
' prefix, + joining text, *= outer joins, LIKE (case-insensitive in SQL Server), the place of NULL
' in ORDER BY and the batch IF EXISTS (...) BEGIN ... END ELSE BEGIN ... END. GETDATE, STR and the
' text of a CONVERT style come from builtins.sql. @name parameters become $1, $2...

' One PostgreSQL statement: its text, the T-SQL parameter behind each $n, and the spelling that the
' T-SQL gave each name (PostgreSQL gives result columns back in lower case).
Public Class Statement
    Public Text As String
    Public ReadOnly Params As New List(Of String)
    Public Names As Dictionary(Of String, String)
End Class

' A T-SQL batch: one statement, or IF EXISTS (Condition) ThenPart ELSE ElsePart.
Public Class Batch
    Public Statement As Statement
    Public Condition As Statement
    Public ThenPart As Batch
    Public ElsePart As Batch
End Class

Public Module TSql

    Private Enum TokKind
        Space
        Str
        Word
        Param
        Other
    End Enum

    Private Class Tok
        Public Kind As TokKind
        Public Text As String
        Public Bracketed As Boolean

        Public Sub New(ByVal kind As TokKind, ByVal text As String, Optional ByVal bracketed As Boolean = False)
            Me.Kind = kind
            Me.Text = text
            Me.Bracketed = bracketed
        End Sub

        Public Function Is_(ByVal word As String) As Boolean
            Return Kind = TokKind.Word AndAlso Not Bracketed AndAlso String.Equals(Text, word, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ' PostgreSQL's reserved words: a bracketed name that is one of them stays quoted.
    Private ReadOnly Reserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "all", "analyse", "analyze", "and", "any", "array", "as", "asc", "asymmetric", "both", "case", "cast",
        "check", "collate", "column", "constraint", "create", "current_catalog", "current_date", "current_role",
        "current_time", "current_timestamp", "current_user", "default", "deferrable", "desc", "distinct", "do",
        "else", "end", "except", "false", "fetch", "for", "foreign", "from", "grant", "group", "having", "in",
        "initially", "intersect", "into", "lateral", "leading", "limit", "localtime", "localtimestamp", "not",
        "null", "offset", "on", "only", "or", "order", "placing", "primary", "references", "returning", "select",
        "session_user", "some", "symmetric", "table", "then", "to", "trailing", "true", "union", "unique", "user",
        "using", "variadic", "when", "where", "window", "with"}

    Public Function Translate(ByVal sql As String, ByVal primaryKey As Func(Of String, IList(Of String))) As Batch
        Dim toks As List(Of Tok) = Tokenize(sql)
        Dim names As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each t As Tok In toks
            If t.Kind = TokKind.Word AndAlso Not names.ContainsKey(t.Text) Then names.Add(t.Text, t.Text)
        Next
        Return TranslateBatch(toks, names, primaryKey)
    End Function

    Private Function Tokenize(ByVal sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim start As Integer = i
            If Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Space, sql.Substring(start, i - start)))
            ElseIf c = "-"c AndAlso At(sql, i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> ChrW(10)
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Space, " "))
            ElseIf c = "/"c AndAlso At(sql, i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, sql.Length, e + 2)
                toks.Add(New Tok(TokKind.Space, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso At(sql, i + 1) = "'"c) Then
                If c <> "'"c Then i += 1 : start = i
                i += 1
                While i < sql.Length
                    If sql(i) = "'"c Then
                        If At(sql, i + 1) = "'"c Then i += 2 : Continue While
                        Exit While
                    End If
                    i += 1
                End While
                i = Math.Min(i + 1, sql.Length)
                toks.Add(New Tok(TokKind.Str, sql.Substring(start, i - start)))
            ElseIf c = "["c Then
                ' The first ] ends a bracketed name here, whereas SQL Server reads ]] inside
                ' brackets as one literal ].
                Dim e As Integer = sql.IndexOf("]"c, i)
                If e < 0 Then e = sql.Length
                toks.Add(New Tok(TokKind.Word, sql.Substring(i + 1, e - i - 1), True))
                i = Math.Min(e + 1, sql.Length)
            ElseIf c = """"c Then
                Dim e As Integer = sql.IndexOf(""""c, i + 1)
                If e < 0 Then e = sql.Length - 1
                i = e + 1
                toks.Add(New Tok(TokKind.Other, sql.Substring(start, i - start)))
            ElseIf c = "@"c AndAlso IsWordChar(At(sql, i + 1)) Then
                i += 1
                While i < sql.Length AndAlso IsWordChar(sql(i))
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Param, sql.Substring(start, i - start)))
            ElseIf IsWordChar(c) Then
                While i < sql.Length AndAlso (IsWordChar(sql(i)) OrElse (Char.IsDigit(c) AndAlso sql(i) = "."c))
                    i += 1
                End While
                toks.Add(New Tok(If(Char.IsDigit(c), TokKind.Other, TokKind.Word), sql.Substring(start, i - start)))
            Else
                Dim two As String = If(i + 1 < sql.Length, sql.Substring(i, 2), "")
                i += If(two = "*=" OrElse two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||", 2, 1)
                toks.Add(New Tok(TokKind.Other, sql.Substring(start, i - start)))
            End If
        End While
        Return toks
    End Function

    Private Function At(ByVal s As String, ByVal i As Integer) As Char
        Return If(i < s.Length, s(i), ChrW(0))
    End Function

    Private Function IsWordChar(ByVal c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    Private Function Raw(ByVal text As String) As Tok
        Return New Tok(TokKind.Other, text)
    End Function

    Private Function NextWord(ByVal toks As List(Of Tok), ByVal i As Integer) As Integer
        i += 1
        While i < toks.Count AndAlso toks(i).Kind = TokKind.Space
            i += 1
        End While
        Return i
    End Function

    Private Function PrevWord(ByVal toks As List(Of Tok), ByVal i As Integer) As Integer
        i -= 1
        While i >= 0 AndAlso toks(i).Kind = TokKind.Space
            i -= 1
        End While
        Return i
    End Function

    Private Function Get_(ByVal toks As List(Of Tok), ByVal i As Integer) As Tok
        Return If(i >= 0 AndAlso i < toks.Count, toks(i), New Tok(TokKind.Space, ""))
    End Function

    ' The index of the parenthesis that closes the one at open.
    Private Function Closing(ByVal toks As List(Of Tok), ByVal open As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = open To toks.Count - 1
            If toks(i).Text = "(" Then depth += 1
            If toks(i).Text = ")" Then depth -= 1
            If depth = 0 Then Return i
        Next
        Throw New InvalidOperationException("Incorrect syntax: a parenthesis is not closed.")
    End Function

    Private Function TranslateBatch(ByVal toks As List(Of Tok), ByVal names As Dictionary(Of String, String),
                                    ByVal primaryKey As Func(Of String, IList(Of String))) As Batch
        Dim b As New Batch()
        Dim i As Integer = NextWord(toks, -1)
        If Get_(toks, i).Is_("IF") AndAlso Get_(toks, NextWord(toks, i)).Is_("EXISTS") Then
            Dim open As Integer = NextWord(toks, NextWord(toks, i))
            Dim close As Integer = Closing(toks, open)
            Dim condition As New List(Of Tok) From {Raw("SELECT EXISTS")}
            condition.AddRange(toks.GetRange(open, close - open + 1))
            b.Condition = TranslateStatement(condition, names, primaryKey)
            Dim after As Integer
            b.ThenPart = TranslateBatch(Block(toks, NextWord(toks, close), after), names, primaryKey)
            Dim elseAt As Integer = NextWord(toks, after)
            If Get_(toks, elseAt).Is_("ELSE") Then
                b.ElsePart = TranslateBatch(Block(toks, NextWord(toks, elseAt), after), names, primaryKey)
            End If
        Else
            b.Statement = TranslateStatement(toks, names, primaryKey)
        End If
        Return b
    End Function

    ' BEGIN ... END (CASE ... END inside counted), or one statement up to ELSE.
    Private Function Block(ByVal toks As List(Of Tok), ByVal start As Integer, ByRef last As Integer) As List(Of Tok)
        If Get_(toks, start).Is_("BEGIN") Then
            Dim depth As Integer = 0
            For i As Integer = start To toks.Count - 1
                If toks(i).Is_("BEGIN") OrElse toks(i).Is_("CASE") Then depth += 1
                If toks(i).Is_("END") Then depth -= 1
                If depth = 0 Then
                    last = i
                    Return toks.GetRange(start + 1, i - start - 1)
                End If
            Next
            Throw New InvalidOperationException("Incorrect syntax: BEGIN without END.")
        End If
        last = start
        While last < toks.Count AndAlso Not toks(last).Is_("ELSE")
            last += 1
        End While
        last -= 1
        Return toks.GetRange(start, last - start + 1)
    End Function

    Private Function TranslateStatement(ByVal toks As List(Of Tok), ByVal names As Dictionary(Of String, String),
                                        ByVal primaryKey As Func(Of String, IList(Of String))) As Statement
        toks = NullsOrder(OuterJoins(Rewrite(toks)))
        toks = TopToLimit(toks, primaryKey)
        Dim st As New Statement With {.Names = names}
        Dim text As New StringBuilder()
        For Each t As Tok In toks
            If t.Kind = TokKind.Param Then
                Dim n As Integer = st.Params.FindIndex(Function(p) String.Equals(p, t.Text, StringComparison.OrdinalIgnoreCase))
                If n < 0 Then
                    st.Params.Add(t.Text)
                    n = st.Params.Count - 1
                End If
                text.Append("$").Append(n + 1)
            ElseIf t.Bracketed Then
                Dim plain As Boolean = System.Text.RegularExpressions.Regex.IsMatch(t.Text, "^[A-Za-z_][A-Za-z0-9_]*$") AndAlso Not Reserved.Contains(t.Text)
                text.Append(If(plain, t.Text, """" & t.Text.Replace("""", """""") & """"))
            Else
                text.Append(t.Text)
            End If
        Next
        st.Text = text.ToString()
        Return st
    End Function

    ' The rewrites that stay within an expression: dbo., ISNULL, LIKE, CONVERT and + between texts.
    Private Function Rewrite(ByVal toks As List(Of Tok)) As List(Of Tok)
        Dim out As New List(Of Tok)
        Dim i As Integer = 0
        While i < toks.Count
            Dim t As Tok = toks(i)
            Dim nxt As Integer = NextWord(toks, i)
            If t.Is_("dbo") AndAlso Get_(toks, nxt).Text = "." Then
                i = nxt
            ElseIf t.Is_("ISNULL") AndAlso Get_(toks, nxt).Text = "(" Then
                out.Add(New Tok(TokKind.Word, "COALESCE"))
            ElseIf t.Is_("LIKE") Then
                out.Add(New Tok(TokKind.Word, "ILIKE"))
            ElseIf t.Is_("CONVERT") AndAlso Get_(toks, nxt).Text = "(" Then
                Dim close As Integer = Closing(toks, nxt)
                out.AddRange(ConvertCall(Arguments(toks, nxt, close)))
                i = close
            ElseIf t.Text = "+" AndAlso t.Kind = TokKind.Other AndAlso
                   (Get_(toks, PrevWord(toks, i)).Kind = TokKind.Str OrElse Get_(toks, nxt).Kind = TokKind.Str) Then
                ' A + becomes || only when a string literal stands on either side of it. SQL
                ' Server also joins text with + when both operands are character columns or
                ' variables, and those stay + here.
                out.Add(Raw("||"))
            Else
                out.Add(t)
            End If
            i += 1
        End While
        Return out
    End Function

    ' The arguments between the parentheses at open and close, split at their own commas.
    Private Function Arguments(ByVal toks As List(Of Tok), ByVal open As Integer, ByVal close As Integer) As List(Of List(Of Tok))
        Dim args As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim depth As Integer = 0
        For i As Integer = open + 1 To close - 1
            If toks(i).Text = "(" Then depth += 1
            If toks(i).Text = ")" Then depth -= 1
            If depth = 0 AndAlso toks(i).Text = "," Then
                args.Add(New List(Of Tok))
            Else
                args(args.Count - 1).Add(toks(i))
            End If
        Next
        Return args
    End Function

    ' CONVERT(type, x): CAST(x AS type); CONVERT(VARCHAR(n), x, style): the style's text cut to n.
    Private Function ConvertCall(ByVal args As List(Of List(Of Tok))) As List(Of Tok)
        Dim typeToks As List(Of Tok) = args(0).FindAll(Function(t) t.Kind <> TokKind.Space)
        Dim size As String = String.Concat(typeToks.Skip(1).Select(Function(t) t.Text))
        Dim target As String
        Select Case typeToks(0).Text.ToUpperInvariant()
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR" : target = "varchar" & If(size = "", "(30)", size)
            Case "DATETIME", "SMALLDATETIME", "DATETIME2" : target = "timestamp"
            Case "DATE" : target = "date"
            Case "DECIMAL", "NUMERIC" : target = "numeric" & size
            Case "INT", "INTEGER" : target = "integer"
            Case "BIGINT" : target = "bigint"
            ' TINYINT widens to smallint, so negative values and values over 255, which SQL Server
            ' rejects as an overflow for TINYINT, pass here.
            Case "SMALLINT", "TINYINT" : target = "smallint"
            ' FLOAT becomes double precision whatever its size argument, while SQL Server makes
            ' FLOAT(1) to FLOAT(24) a real.
            Case "FLOAT" : target = "double precision"
            Case "REAL" : target = "real"
            Case "MONEY" : target = "numeric(19,4)"
            ' SQL Server's CONVERT also takes other targets such as BIT, VARBINARY,
            ' UNIQUEIDENTIFIER and TIME, but this stub throws for any type not listed above.
            Case Else : Throw New InvalidOperationException("The stand-in does not convert to " & typeToks(0).Text & ".")
        End Select
        Dim out As New List(Of Tok)
        Dim value As List(Of Tok) = Rewrite(args(1))
        ' A style argument is used only when the target is a character type. SQL Server also
        ' applies a style when converting text to a date type, which here becomes a plain CAST
        ' with the style dropped.
        If args.Count > 2 AndAlso target.StartsWith("varchar") Then
            out.Add(Raw("CAST(convert_style("))
            out.AddRange(value)
            out.Add(Raw(","))
            out.AddRange(args(2))
            out.Add(Raw(") AS " & target & ")"))
        Else
            out.Add(Raw("CAST("))
            out.AddRange(value)
            out.Add(Raw(" AS " & target & ")"))
        End If
        Return out
    End Function

    ' Where the outermost level of the tokens holds word w, from index start on; -1 if it doesn't.
    Private Function FindAt(ByVal toks As List(Of Tok), ByVal w As String, ByVal start As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = Math.Max(start, 0) To toks.Count - 1
            If toks(i).Text = "(" Then depth += 1
            If toks(i).Text = ")" Then depth -= 1
            If depth = 0 AndAlso (toks(i).Is_(w) OrElse (toks(i).Kind = TokKind.Other AndAlso toks(i).Text = w)) Then Return i
        Next
        Return -1
    End Function

    ' Splits toks(from..till-1) at the outermost separators (a word such as AND, or ",").
    Private Function SplitAt(ByVal toks As List(Of Tok), ByVal fromAt As Integer, ByVal till As Integer, ByVal separator As String) As List(Of List(Of Tok))
        Dim parts As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim depth As Integer = 0
        Dim between As Boolean = False
        For i As Integer = fromAt To till - 1
            Dim t As Tok = toks(i)
            If t.Text = "(" Then depth += 1
            If t.Text = ")" Then depth -= 1
            If t.Is_("BETWEEN") Then between = True
            If depth = 0 AndAlso (t.Is_(separator) OrElse (t.Kind = TokKind.Other AndAlso t.Text = separator)) Then
                If between Then
                    between = False
                Else
                    parts.Add(New List(Of Tok))
                    Continue For
                End If
            End If
            parts(parts.Count - 1).Add(t)
        Next
        Return parts
    End Function

    Private Function Joined(ByVal parts As IEnumerable(Of List(Of Tok)), ByVal separator As String) As List(Of Tok)
        Dim out As New List(Of Tok)
        For Each p As List(Of Tok) In parts
            If out.Count > 0 Then out.Add(Raw(separator))
            out.AddRange(p)
        Next
        Return out
    End Function

    ' FROM a x, b y WHERE x.c *= y.c AND ...: FROM a x LEFT JOIN b y ON x.c = y.c WHERE ...
    Private Function OuterJoins(ByVal toks As List(Of Tok)) As List(Of Tok)
        Dim fromAt As Integer = FindAt(toks, "FROM", 0)
        Dim whereAt As Integer = FindAt(toks, "WHERE", fromAt)
        If fromAt < 0 OrElse whereAt < 0 OrElse FindAt(toks, "*=", whereAt) < 0 Then Return toks
        Dim till As Integer = toks.Count
        For Each w As String In {"ORDER", "GROUP", "HAVING"}
            Dim at As Integer = FindAt(toks, w, whereAt)
            If at >= 0 AndAlso at < till Then till = at
        Next
        Dim items As List(Of List(Of Tok)) = SplitAt(toks, fromAt + 1, whereAt, ",")
        Dim joins As New Dictionary(Of String, List(Of List(Of Tok)))(StringComparer.OrdinalIgnoreCase)
        Dim rest As New List(Of List(Of Tok))
        For Each cond As List(Of Tok) In SplitAt(toks, whereAt + 1, till, "AND")
            Dim at As Integer = FindAt(cond, "*=", 0)
            If at < 0 Then
                rest.Add(cond)
                Continue For
            End If
            Dim right As List(Of Tok) = cond.GetRange(at + 1, cond.Count - at - 1)
            Dim q As Integer = NextWord(right, -1)
            Dim outer As String = right(q).Text
            If Not joins.ContainsKey(outer) Then joins.Add(outer, New List(Of List(Of Tok)))
            Dim onCond As New List(Of Tok)(cond.GetRange(0, at))
            onCond.Add(Raw("="))
            onCond.AddRange(right)
            joins(outer).Add(onCond)
        Next
        Dim aliasOf As Func(Of List(Of Tok), String) = Function(item) item.FindLast(Function(t) t.Kind = TokKind.Word).Text
        Dim out As New List(Of Tok)(toks.GetRange(0, fromAt + 1))
        out.Add(New Tok(TokKind.Space, " "))
        out.AddRange(Joined(items.Where(Function(item) Not joins.ContainsKey(aliasOf(item))), " CROSS JOIN "))
        For Each j As KeyValuePair(Of String, List(Of List(Of Tok))) In joins
            out.Add(Raw(" LEFT JOIN "))
            out.AddRange(items.Find(Function(item) String.Equals(aliasOf(item), j.Key, StringComparison.OrdinalIgnoreCase)))
            out.Add(Raw(" ON "))
            out.AddRange(Joined(j.Value, " AND "))
        Next
        If rest.Count > 0 Then
            out.Add(Raw(" WHERE "))
            out.AddRange(Joined(rest, " AND "))
        End If
        out.Add(New Tok(TokKind.Space, " "))
        out.AddRange(toks.GetRange(till, toks.Count - till))
        Return out
    End Function

    ' ORDER BY: SQL Server sorts NULL lowest, PostgreSQL highest, so each key that doesn't say where
    ' its NULLs go gets NULLS FIRST, or NULLS LAST after DESC.
    Private Function NullsOrder(ByVal toks As List(Of Tok)) As List(Of Tok)
        Dim out As New List(Of Tok)(toks)
        Dim i As Integer = 0
        While i < out.Count
            If out(i).Is_("ORDER") AndAlso Get_(out, NextWord(out, i)).Is_("BY") Then
                i = NextWord(out, i) + 1
                Dim depth As Integer = 0
                Dim lastAt As Integer = -1
                Dim hasNulls As Boolean = False
                While True
                    Dim t As Tok = Get_(out, i)
                    If i >= out.Count OrElse (depth = 0 AndAlso (t.Text = ")" OrElse t.Text = "," OrElse t.Text = ";" OrElse
                                                  t.Is_("LIMIT") OrElse t.Is_("OFFSET") OrElse t.Is_("FOR"))) Then
                        If lastAt >= 0 AndAlso Not hasNulls Then
                            out.Insert(lastAt + 1, Raw(If(out(lastAt).Is_("DESC"), " NULLS LAST", " NULLS FIRST")))
                            i += 1
                        End If
                        If Get_(out, i).Text <> "," Then Exit While
                        lastAt = -1
                        hasNulls = False
                    ElseIf t.Kind <> TokKind.Space Then
                        If t.Text = "(" Then depth += 1
                        If t.Text = ")" Then depth -= 1
                        If t.Is_("NULLS") Then hasNulls = True
                        lastAt = i
                    End If
                    i += 1
                End While
            Else
                i += 1
            End If
        End While
        Return out
    End Function

    ' SELECT TOP n ...: ... LIMIT n. Without ORDER BY, SQL Server gives the rows in the order of the
    ' first table's clustered key, so its primary key orders them here.
    Private Function TopToLimit(ByVal toks As List(Of Tok), ByVal primaryKey As Func(Of String, IList(Of String))) As List(Of Tok)
        Dim sel As Integer = NextWord(toks, -1)
        Dim topAt As Integer = NextWord(toks, sel)
        If Not Get_(toks, sel).Is_("SELECT") OrElse Not Get_(toks, topAt).Is_("TOP") Then Return toks
        ' Only a SELECT at the very start of the statement is looked at, and only the single token
        ' right after TOP is taken as the count. TOP (n), TOP n PERCENT, WITH TIES and TOP in
        ' subqueries or in INSERT, UPDATE and DELETE, all of which SQL Server accepts, are
        ' therefore not handled as SQL Server handles them.
        Dim countAt As Integer = NextWord(toks, topAt)
        Dim count As String = toks(countAt).Text
        Dim out As New List(Of Tok)(toks)
        out.RemoveRange(topAt, countAt - topAt + 1)
        If FindAt(out, "ORDER", 0) < 0 Then
            Dim fromAt As Integer = FindAt(out, "FROM", 0)
            If fromAt >= 0 Then
                Dim tableAt As Integer = NextWord(out, fromAt)
                Dim table As String = out(tableAt).Text
                Dim qualifier As String = table
                Dim aliasAt As Integer = NextWord(out, tableAt)
                If Get_(out, aliasAt).Is_("AS") Then aliasAt = NextWord(out, aliasAt)
                Dim a As Tok = Get_(out, aliasAt)
                If a.Kind = TokKind.Word AndAlso Not Reserved.Contains(a.Text) AndAlso Not {"LEFT", "RIGHT", "INNER", "CROSS", "JOIN", "FULL"}.Contains(a.Text.ToUpperInvariant()) Then qualifier = a.Text
                Dim keys As IList(Of String) = primaryKey(table)
                If keys.Count > 0 Then out.Add(Raw(" ORDER BY " & String.Join(", ", keys.Select(Function(k) qualifier & "." & k))))
            End If
        End If
        out.Add(Raw(" LIMIT " & count))
        Return out
    End Function

End Module
