' Stand-in for Microsoft SQL Server: reads T-SQL as the program and its schema script write it and turns it into SQLite SQL.

Friend Enum TK
    Word
    Quoted
    Str
    Num
    Param
    Op
End Enum

Friend Class Tok
    Public Kind As TK, Text As String

    Sub New(ByVal kind As TK, ByVal text As String)
        Me.Kind = kind : Me.Text = text
    End Sub

    ''' <summary>A bare word or operator equal to one of the given (case-insensitive).</summary>
    Function [Is](ParamArray words() As String) As Boolean
        If Kind <> TK.Word AndAlso Kind <> TK.Op Then Return False
        For Each s As String In words
            If String.Equals(Text, s, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    ReadOnly Property IsName As Boolean
        Get
            Return Kind = TK.Word OrElse Kind = TK.Quoted
        End Get
    End Property

    ''' <summary>Ends an operand (so a following + - is binary).</summary>
    ReadOnly Property EndsOperand As Boolean
        Get
            Return (Kind <> TK.Op AndAlso Not (Kind = TK.Word AndAlso TSql.Keywords.Contains(Text.ToUpperInvariant()))) OrElse Text = ")" OrElse [Is]("END", "NULL")
        End Get
    End Property

    Function Sql() As String
        Select Case Kind
            Case TK.Quoted : Return """" & Text.Replace("""", """""") & """"
            Case TK.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TK.Param : Return Text.ToLowerInvariant()
            Case Else : Return Text
        End Select
    End Function
End Class

Friend Module TSql
    Public ReadOnly Keywords As New HashSet(Of String)(("SELECT FROM WHERE AND OR NOT AS ON JOIN INNER LEFT RIGHT FULL OUTER CROSS ORDER GROUP BY HAVING " &
        "SET VALUES INTO UNION ALL DISTINCT TOP CASE WHEN THEN ELSE IN IS LIKE BETWEEN ESCAPE LIMIT INSERT UPDATE DELETE WITH EXISTS DESC ASC").Split(" "c))
    Private ReadOnly Starters As New HashSet(Of String)("SELECT INSERT UPDATE DELETE CREATE DROP SET".Split(" "c))

    Function Tokenize(ByVal s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i As Integer = 0
        While i < s.Length
            Dim c As Char = s(i), j As Integer
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                j = s.IndexOf(ChrW(10), i) : i = If(j < 0, s.Length, j)
            ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                j = s.IndexOf("*/", i + 2, StringComparison.Ordinal) : i = If(j < 0, s.Length, j + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                j = i + 1
                Do
                    If j >= s.Length Then Throw New ApplicationException("Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If s(j) = "'"c Then
                        If j + 1 < s.Length AndAlso s(j + 1) = "'"c Then sb.Append("'"c) : j += 2 : Continue Do
                        Exit Do
                    End If
                    sb.Append(s(j)) : j += 1
                Loop
                r.Add(New Tok(TK.Str, sb.ToString())) : i = j + 1
            ElseIf c = "["c OrElse c = """"c Then
                Dim close As Char = If(c = "["c, "]"c, """"c)
                j = s.IndexOf(close, i + 1)
                If j < 0 Then Throw New ApplicationException("Unclosed identifier.")
                r.Add(New Tok(TK.Quoted, s.Substring(i + 1, j - i - 1))) : i = j + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < s.Length AndAlso Char.IsDigit(s(i + 1))) Then
                j = i
                While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c)
                    j += 1
                End While
                r.Add(New Tok(TK.Num, s.Substring(i, j - i))) : i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                j = i + 1
                While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "$"c OrElse s(j) = "#"c OrElse s(j) = "@"c)
                    j += 1
                End While
                r.Add(New Tok(If(c = "@"c, TK.Param, TK.Word), s.Substring(i, j - i))) : i = j
            Else
                Dim two As String = If(i + 1 < s.Length, s.Substring(i, 2), "")
                If Array.IndexOf({"<=", ">=", "<>", "!=", "!<", "!>", "||"}, two) >= 0 Then
                    r.Add(New Tok(TK.Op, two)) : i += 2
                Else
                    r.Add(New Tok(TK.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    ''' <summary>Splits a batch into statements: at ';' and where a statement keyword begins a new one.</summary>
    Function Split(ByVal toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok), depth As Integer = 0
        For Each t As Tok In toks
            If t.Text = "(" AndAlso t.Kind = TK.Op Then depth += 1
            If t.Text = ")" AndAlso t.Kind = TK.Op Then depth -= 1
            If t.Kind = TK.Op AndAlso t.Text = ";" Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok) : depth = 0 : Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso t.Kind = TK.Word AndAlso Starters.Contains(t.Text.ToUpperInvariant()) Then
                Dim first As Tok = cur(0), prev As Tok = cur(cur.Count - 1), cut As Boolean = True
                If t.Is("SELECT") AndAlso (first.Is("INSERT", "CREATE") OrElse prev.Is("UNION", "ALL", "EXCEPT", "INTERSECT", "AS")) Then cut = False
                If t.Is("SET") AndAlso (first.Is("UPDATE") OrElse prev.Is("ON", "DELETE", "UPDATE")) Then cut = False
                If prev.Is("ON") Then cut = False
                If cut Then r.Add(cur) : cur = New List(Of Tok)
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Function Join(ByVal toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each t As Tok In toks
            If sb.Length > 0 Then sb.Append(" "c)
            sb.Append(t.Sql())
        Next
        Return sb.ToString()
    End Function

    Function Match(ByVal l As List(Of Tok), ByVal open As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = open To l.Count - 1
            If l(i).Kind = TK.Op AndAlso l(i).Text = "(" Then depth += 1
            If l(i).Kind = TK.Op AndAlso l(i).Text = ")" Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Throw New ApplicationException("Incorrect syntax: missing ')'.")
    End Function

    ''' <summary>Top-level comma-separated parts of l(s..e), as (start, end) pairs.</summary>
    Function Parts(ByVal l As List(Of Tok), ByVal s As Integer, ByVal e As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), depth As Integer = 0, start As Integer = s
        For i As Integer = s To e
            If l(i).Kind = TK.Op Then
                If l(i).Text = "(" Then depth += 1
                If l(i).Text = ")" Then depth -= 1
                If l(i).Text = "," AndAlso depth = 0 Then r.Add({start, i - 1}) : start = i + 1
            End If
        Next
        If start <= e Then r.Add({start, e})
        Return r
    End Function

    ''' <summary>The items of the first SELECT list in l: alias (or column name, or Nothing) with the expression range.</summary>
    Function SelectItems(ByVal l As List(Of Tok), ByVal from As Integer) As List(Of SelectItem)
        Dim r As New List(Of SelectItem), s As Integer = from
        While s < l.Count AndAlso Not l(s).Is("SELECT") : s += 1 : End While
        s += 1
        While s < l.Count AndAlso l(s).Is("DISTINCT", "ALL") : s += 1 : End While
        Dim e As Integer = s, depth As Integer = 0
        While e < l.Count
            If l(e).Text = "(" AndAlso l(e).Kind = TK.Op Then depth += 1
            If l(e).Text = ")" AndAlso l(e).Kind = TK.Op Then depth -= 1
            If depth < 0 OrElse (depth = 0 AndAlso l(e).Is("FROM", "ORDER", "UNION", "LIMIT", "WHERE", "GROUP", "INTO")) Then Exit While
            e += 1
        End While
        For Each p As Integer() In Parts(l, s, e - 1)
            Dim it As New SelectItem With {.S = p(0), .E = p(1)}
            Dim last As Tok = l(p(1))
            If p(1) > p(0) AndAlso last.IsName AndAlso l(p(1) - 1).Is("AS") Then
                it.Alias = last.Text : it.E = p(1) - 2
            ElseIf p(1) > p(0) AndAlso last.IsName AndAlso l(p(1) - 1).EndsOperand AndAlso l(p(1) - 1).Text <> "." Then
                it.Alias = last.Text : it.E = p(1) - 1
            ElseIf last.IsName Then
                it.Alias = last.Text
            End If
            r.Add(it)
        Next
        Return r
    End Function
End Module

Friend Class SelectItem
    Public S, E As Integer, [Alias] As String
End Class

''' <summary>Translates one statement, knowing the schema (for column types) and the parameter values.</summary>
Friend Class Translator
    Private ReadOnly db As Database, prm As Dictionary(Of String, Object)
    Private ReadOnly aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Tables As New List(Of String)

    Sub New(ByVal db As Database, ByVal prm As Dictionary(Of String, Object), ByVal toks As List(Of Tok))
        Me.db = db : Me.prm = prm
        For i As Integer = 0 To toks.Count - 2
            If toks(i).Is("FROM", "JOIN", "UPDATE", "INTO") AndAlso toks(i + 1).IsName Then
                Dim k As Integer = i + 1
                If k + 2 < toks.Count AndAlso toks(k + 1).Text = "." AndAlso toks(k + 2).IsName Then k += 2
                Dim name As String = toks(k).Text
                If db.Schema.ContainsKey(name) AndAlso Not Tables.Contains(name) Then Tables.Add(name)
                If k + 1 < toks.Count AndAlso toks(k + 1).Is("AS") Then k += 1
                If k + 1 < toks.Count AndAlso toks(k + 1).IsName AndAlso Not (toks(k + 1).Kind = TK.Word AndAlso (Keywords.Contains(toks(k + 1).Text.ToUpperInvariant()) OrElse toks(k + 1).Is("OUTER", "CROSS", "FULL"))) Then aliases(toks(k + 1).Text) = name
            End If
        Next
    End Sub

    ''' <summary>T-SQL to SQLite: functions, CONVERT/CAST, TOP, dbo., literals; then '+' on text, '/' and bit comparisons.</summary>
    Function Translate(ByVal toks As List(Of Tok)) As List(Of Tok)
        Return Pass2(Pass1(toks, 0, toks.Count - 1))
    End Function

    Function Pass1(ByVal l As List(Of Tok), ByVal s As Integer, ByVal e As Integer) As List(Of Tok)
        Dim r As New List(Of Tok), depth As Integer = 0, limits As New Dictionary(Of Integer, String)
        Dim i As Integer = s
        While i <= e
            Dim t As Tok = l(i), nxt As Tok = If(i < e, l(i + 1), Nothing)
            Dim fn As Boolean = nxt IsNot Nothing AndAlso nxt.Kind = TK.Op AndAlso nxt.Text = "(" AndAlso t.Kind = TK.Word
            If t.IsName AndAlso t.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso nxt IsNot Nothing AndAlso nxt.Text = "." Then
                i += 2 : Continue While
            ElseIf t.Kind = TK.Str AndAlso (t.Text.Equals("True", StringComparison.OrdinalIgnoreCase) OrElse t.Text.Equals("False", StringComparison.OrdinalIgnoreCase)) Then
                r.Add(New Tok(TK.Num, If(t.Text.Length = 4, "1", "0")))
            ElseIf t.Is("TOP") AndAlso r.Count > 0 AndAlso r(r.Count - 1).Is("SELECT", "DISTINCT") Then
                Dim n As String = If(nxt.Text = "(", l(i + 2).Text, nxt.Text)
                i += If(nxt.Text = "(", 4, 2)
                If i <= e AndAlso l(i).Is("PERCENT") Then i += 1 Else limits(depth) = n
                Continue While
            ElseIf fn AndAlso t.Is("CONVERT", "CAST") Then
                Dim close As Integer = Match(l, i + 1), typ As New List(Of Tok), expr As List(Of Tok)
                If t.Is("CAST") Then
                    Dim asAt As Integer = close - 1
                    While Not l(asAt).Is("AS") : asAt -= 1 : End While
                    expr = Pass1(l, i + 2, asAt - 1) : typ.AddRange(l.GetRange(asAt + 1, close - asAt - 1))
                Else
                    Dim p As List(Of Integer()) = Parts(l, i + 2, close - 1)
                    typ.AddRange(l.GetRange(p(0)(0), p(0)(1) - p(0)(0) + 1)) : expr = Pass1(l, p(1)(0), p(1)(1))
                End If
                r.Add(New Tok(TK.Word, "TSQL_NORM")) : r.Add(New Tok(TK.Op, "(")) : r.Add(New Tok(TK.Str, TypeText(typ))) : r.Add(New Tok(TK.Op, ","))
                r.AddRange(expr)
                r.Add(New Tok(TK.Op, ")"))
                i = close + 1 : Continue While
            ElseIf fn AndAlso t.Is("ISNULL") Then
                r.Add(New Tok(TK.Word, "IFNULL"))
            ElseIf fn AndAlso t.Is("GETDATE") Then
                r.Add(New Tok(TK.Word, "datetime('now','localtime')")) : i += 3 : Continue While
            ElseIf t.Kind = TK.Op AndAlso t.Text = "(" Then
                depth += 1 : r.Add(t)
            ElseIf t.Kind = TK.Op AndAlso t.Text = ")" Then
                If limits.ContainsKey(depth) Then r.Add(New Tok(TK.Word, "LIMIT")) : r.Add(New Tok(TK.Num, limits(depth))) : limits.Remove(depth)
                depth -= 1 : r.Add(t)
            Else
                r.Add(t)
            End If
            i += 1
        End While
        If limits.ContainsKey(0) Then r.Add(New Tok(TK.Word, "LIMIT")) : r.Add(New Tok(TK.Num, limits(0)))
        Return r
    End Function

    Private Shared Function TypeText(ByVal typ As List(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each t As Tok In typ
            sb.Append(t.Text)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>'+' between texts becomes '||'; '/' divides as decimals do and fails on zero; bit = string parameter compares as bit.</summary>
    Function Pass2(ByVal l As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok), depth As Integer = 0, textChain As New Dictionary(Of Integer, Boolean), closeAfter As New Dictionary(Of Integer, Integer)
        For i As Integer = 0 To l.Count - 1
            Dim t As Tok = l(i), binary As Boolean = i > 0 AndAlso l(i - 1).EndsOperand AndAlso i < l.Count - 1
            If t.Kind = TK.Op AndAlso t.Text = "(" Then
                depth += 1 : textChain(depth) = False : r.Add(t)
            ElseIf t.Kind = TK.Op AndAlso t.Text = ")" Then
                depth -= 1 : r.Add(t)
            ElseIf t.Kind = TK.Op AndAlso t.Text = "+" AndAlso binary Then
                Dim lt As TsqlType = If(textChain.ContainsKey(depth) AndAlso textChain(depth), TsqlType.Text, Infer(l, LeftStart(l, i - 1), i - 1))
                Dim rt As TsqlType = Infer(l, i + 1, RightEnd(l, i + 1))
                Dim lText As Boolean = lt IsNot Nothing AndAlso lt.Kind = "text", rText As Boolean = rt IsNot Nothing AndAlso rt.Kind = "text"
                If (lText AndAlso (rt Is Nothing OrElse rText)) OrElse (rText AndAlso lt Is Nothing) Then
                    r.Add(New Tok(TK.Op, "||")) : textChain(depth) = True
                Else
                    r.Add(t)
                End If
            ElseIf t.Kind = TK.Op AndAlso t.Text = "/" AndAlso binary Then
                Dim lt As TsqlType = Infer(l, LeftStart(l, i - 1), i - 1), rt As TsqlType = Infer(l, i + 1, RightEnd(l, i + 1))
                r.Add(t)
                If Not (IsInt(lt) AndAlso IsInt(rt)) Then
                    r.Add(New Tok(TK.Word, "TSQL_DIV")) : r.Add(New Tok(TK.Op, "("))
                    Dim e As Integer = RightEnd(l, i + 1)
                    closeAfter(e) = If(closeAfter.ContainsKey(e), closeAfter(e), 0) + 1
                End If
            ElseIf t.Kind = TK.Param AndAlso i > 1 AndAlso l(i - 1).Is("=", "<>", "!=") AndAlso TypeOf Value(t) Is String AndAlso IsBit(Infer(l, LeftStart(l, i - 2), i - 2)) Then
                r.Add(New Tok(TK.Word, "TSQL_NORM")) : r.Add(New Tok(TK.Op, "(")) : r.Add(New Tok(TK.Str, "bit")) : r.Add(New Tok(TK.Op, ","))
                r.Add(t) : r.Add(New Tok(TK.Op, ")"))
            Else
                If t.Kind = TK.Op AndAlso t.Text = "," OrElse t.Is("=", "<", ">", "<=", ">=", "<>", "!=") OrElse (t.Kind = TK.Word AndAlso Keywords.Contains(t.Text.ToUpperInvariant())) Then textChain(depth) = False
                r.Add(t)
            End If
            If closeAfter.ContainsKey(i) Then
                For k As Integer = 1 To closeAfter(i) : r.Add(New Tok(TK.Op, ")")) : Next
            End If
        Next
        Return r
    End Function

    Private Shared Function IsInt(ByVal t As TsqlType) As Boolean
        Return t IsNot Nothing AndAlso (t.Kind = "int" OrElse t.Kind = "bigint")
    End Function

    Private Shared Function IsBit(ByVal t As TsqlType) As Boolean
        Return t IsNot Nothing AndAlso t.Kind = "bit"
    End Function

    Private Function Value(ByVal t As Tok) As Object
        Dim v As Object = Nothing
        If prm IsNot Nothing Then prm.TryGetValue(t.Text.ToLowerInvariant(), v)
        Return v
    End Function

    ''' <summary>Start of the operand that ends at l(e).</summary>
    Private Shared Function LeftStart(ByVal l As List(Of Tok), ByVal e As Integer) As Integer
        If e < 0 Then Return 0
        Dim j As Integer = e
        If l(j).Kind = TK.Op AndAlso l(j).Text = ")" Then
            Dim depth As Integer = 0
            For j = e To 0 Step -1
                If l(j).Text = ")" AndAlso l(j).Kind = TK.Op Then depth += 1
                If l(j).Text = "(" AndAlso l(j).Kind = TK.Op Then depth -= 1
                If depth = 0 Then Exit For
            Next
            If j > 0 AndAlso l(j - 1).Kind = TK.Word AndAlso Not Keywords.Contains(l(j - 1).Text.ToUpperInvariant()) Then j -= 1
        ElseIf l(j).Is("END") Then
            Dim depth As Integer = 0
            For j = e To 0 Step -1
                If l(j).Is("END") Then depth += 1
                If l(j).Is("CASE") Then depth -= 1
                If depth = 0 Then Exit For
            Next
        Else
            While j >= 2 AndAlso l(j - 1).Text = "." AndAlso l(j - 2).IsName : j -= 2 : End While
        End If
        Return Math.Max(j, 0)
    End Function

    ''' <summary>End of the operand that starts at l(s).</summary>
    Private Shared Function RightEnd(ByVal l As List(Of Tok), ByVal s As Integer) As Integer
        If s >= l.Count Then Return l.Count - 1
        If l(s).Is("-", "+") AndAlso s + 1 < l.Count Then s += 1
        If l(s).Kind = TK.Op AndAlso l(s).Text = "(" Then Return Match(l, s)
        If l(s).Is("CASE") Then
            Dim depth As Integer = 0
            For j As Integer = s To l.Count - 1
                If l(j).Is("CASE") Then depth += 1
                If l(j).Is("END") Then depth -= 1
                If depth = 0 Then Return j
            Next
        End If
        If l(s).IsName AndAlso s + 1 < l.Count AndAlso l(s + 1).Text = "(" AndAlso l(s + 1).Kind = TK.Op Then Return Match(l, s + 1)
        While s + 2 < l.Count AndAlso l(s).IsName AndAlso l(s + 1).Text = "." AndAlso l(s + 2).IsName : s += 2 : End While
        Return s
    End Function

    ''' <summary>The SQL Server type of the (SQLite-dialect) expression l(s..e), or Nothing when unknown.</summary>
    Function Infer(ByVal l As List(Of Tok), ByVal s As Integer, ByVal e As Integer) As TsqlType
        If s > e OrElse s < 0 OrElse e >= l.Count Then Return Nothing
        If l(s).Kind = TK.Op AndAlso l(s).Text = "(" AndAlso Match(l, s) = e Then
            If l(s + 1).Is("SELECT") Then
                Dim items As List(Of SelectItem) = SelectItems(l, s + 1)
                Return If(items.Count > 0, Infer(l, items(0).S, items(0).E), Nothing)
            End If
            Return Infer(l, s + 1, e - 1)
        End If
        ' binary operators at top level, weakest first
        Dim depth As Integer = 0, ops As New List(Of Integer), cmp As Boolean = False, cat As Boolean = False
        For j As Integer = s To e
            Dim t As Tok = l(j)
            If (t.Kind = TK.Op AndAlso t.Text = "(") OrElse t.Is("CASE") Then depth += 1
            If (t.Kind = TK.Op AndAlso t.Text = ")") OrElse t.Is("END") Then depth -= 1
            If depth <> 0 OrElse j = s Then Continue For
            If t.Is("AND", "OR", "=", "<", ">", "<=", ">=", "<>", "!=", "LIKE", "IS", "IN", "BETWEEN") Then cmp = True
            If t.Is("||") Then cat = True
            If t.Is("+", "-", "*", "/", "%") AndAlso l(j - 1).EndsOperand Then ops.Add(j)
        Next
        If cmp Then Return TsqlType.Parse("int")
        If cat Then Return TsqlType.Text
        If ops.Count > 0 Then
            Dim result As TsqlType = Infer(l, s, ops(0) - 1), divide As Boolean = False
            For k As Integer = 0 To ops.Count - 1
                Dim t2 As TsqlType = Infer(l, ops(k) + 1, If(k + 1 < ops.Count, ops(k + 1) - 1, e))
                If l(ops(k)).Text = "/" Then divide = True
                result = Combine(result, t2)
            Next
            If divide AndAlso result IsNot Nothing AndAlso result.Kind = "dec" Then Return TsqlType.Parse("float")
            Return result
        End If
        Dim f As Tok = l(s)
        Select Case f.Kind
            Case TK.Str : Return TsqlType.Text
            Case TK.Num : Return TsqlType.Parse(If(f.Text.Contains("."), "decimal(18," & (f.Text.Length - f.Text.IndexOf("."c) - 1) & ")", "int"))
            Case TK.Param
                Dim v As Object = Value(f)
                If TypeOf v Is String Then Return TsqlType.Text
                If TypeOf v Is Long Then Return TsqlType.Parse("int")
                If TypeOf v Is Decimal Then Return TsqlType.Parse("decimal(38,10)")
                If TypeOf v Is Double Then Return TsqlType.Parse("float")
                If TypeOf v Is Boolean Then Return TsqlType.Parse("bit")
                If TypeOf v Is Date Then Return TsqlType.Parse("datetime")
                Return Nothing
            Case TK.Op
                If f.Is("-", "+") Then Return Infer(l, s + 1, e)
                Return Nothing
        End Select
        If f.Is("CASE") Then
            Dim result As TsqlType = Nothing, d As Integer = 0, from As Integer = -1
            For j As Integer = s + 1 To e
                If d = 0 AndAlso l(j).Is("WHEN", "ELSE", "END") AndAlso from >= 0 Then result = Combine(result, Infer(l, from, j - 1)) : from = -1
                If d = 0 AndAlso l(j).Is("THEN", "ELSE") Then from = j + 1
                If l(j).Is("CASE") OrElse l(j).Text = "(" Then d += 1
                If (l(j).Is("END") OrElse l(j).Text = ")") AndAlso j < e Then d -= 1
            Next
            Return result
        End If
        If f.Kind = TK.Word AndAlso s + 1 <= e AndAlso l(s + 1).Text = "(" Then
            Dim close As Integer = Match(l, s + 1), args As List(Of Integer()) = Parts(l, s + 2, close - 1)
            Dim first As TsqlType = If(args.Count > 0, Infer(l, args(0)(0), args(0)(1)), Nothing)
            Select Case f.Text.ToUpperInvariant()
                Case "COUNT", "YEAR", "MONTH", "DAY", "LENGTH" : Return TsqlType.Parse("int")
                Case "SUM", "MAX", "MIN", "TOTAL", "ABS", "ROUND", "IFNULL", "COALESCE", "NULLIF"
                    If first Is Nothing AndAlso args.Count > 1 Then Return Infer(l, args(1)(0), args(1)(1))
                    Return first
                Case "AVG" : Return If(first IsNot Nothing AndAlso first.Kind = "dec", TsqlType.Parse("decimal(38,6)"), first)
                Case "TSQL_NORM" : Return TsqlType.Parse(l(s + 2).Text)
                Case "TSQL_DIV" : Return TsqlType.Parse("float")
                Case "CHAR", "SUBSTR", "UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM", "REPLACE" : Return TsqlType.Text
            End Select
            Return Nothing
        End If
        If f.Text.StartsWith("datetime(", StringComparison.OrdinalIgnoreCase) Then Return TsqlType.Parse("datetime")
        If f.IsName Then
            If s + 2 <= e AndAlso l(s + 1).Text = "." Then Return Column(f.Text, l(s + 2).Text)
            Return Column(Nothing, f.Text)
        End If
        Return Nothing
    End Function

    Private Shared Function Combine(ByVal a As TsqlType, ByVal b As TsqlType) As TsqlType
        If a Is Nothing Then Return b
        If b Is Nothing Then Return a
        Dim order As String() = {"bit", "int", "bigint", "dec", "real", "float"}
        If a.Kind = "datetime" OrElse a.Kind = "date" OrElse b.Kind = "datetime" OrElse b.Kind = "date" Then Return TsqlType.Parse("datetime")
        Dim ia As Integer = Array.IndexOf(order, a.Kind), ib As Integer = Array.IndexOf(order, b.Kind)
        If ia < 0 OrElse ib < 0 Then Return If(ia < 0, b, a)
        If a.Kind = "dec" AndAlso b.Kind = "dec" Then Return TsqlType.Parse("decimal(38," & Math.Max(a.Scale, b.Scale) & ")")
        If ia <= 1 AndAlso ib <= 1 Then Return TsqlType.Parse("int")
        Return If(ia >= ib, a, b)
    End Function

    ''' <summary>Declared type of a column, by table or alias when qualified, else from the statement's tables, else any table.</summary>
    Function Column(ByVal qualifier As String, ByVal name As String) As TsqlType
        Dim t As TsqlType = Nothing, cols As Dictionary(Of String, TsqlType) = Nothing
        If qualifier IsNot Nothing Then
            If aliases.ContainsKey(qualifier) Then qualifier = aliases(qualifier)
            If db.Schema.TryGetValue(qualifier, cols) AndAlso cols.TryGetValue(name, t) Then Return t
        End If
        For Each tb As String In Tables
            If db.Schema(tb).TryGetValue(name, t) Then Return t
        Next
        For Each cols In db.Schema.Values
            If cols.TryGetValue(name, t) Then Return t
        Next
        Return Nothing
    End Function
End Class
