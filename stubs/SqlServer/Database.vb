' Stand-in for Microsoft SQL Server: the SQLite side. Runs the translated statements, keeps the declared SQL Server
' types of the schema (coded into the SQLite column type names, e.g. TEXT_nvarchar(50), NUM_bit) and types the results.
Imports System.Data
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Class SessionOptions
    Public FmtOnly, Browse, NoCount As Boolean

    Sub Reset()
        FmtOnly = False : Browse = False : NoCount = False
    End Sub
End Class

''' <summary>A SQL Server column type: Kind is bit, int, bigint, dec, float, real, text, date, datetime, time or bin.</summary>
Friend Class TsqlType
    Public Kind, Name As String, Size As Integer = -1, Prec As Integer = 18, Scale As Integer, Identity As Boolean
    Public Shared ReadOnly Text As TsqlType = Parse("nvarchar(4000)")

    Shared Function Parse(ByVal s As String) As TsqlType
        s = s.ToLowerInvariant().Replace(" ", "")
        Dim base As String = s, args As String() = {}
        If s.Contains("(") Then base = s.Substring(0, s.IndexOf("("c)) : args = s.Substring(base.Length + 1).TrimEnd(")"c).Split(","c)
        Dim n As Integer = If(args.Length > 0, If(args(0) = "max", -1, CInt(Val(args(0)))), 0)
        Dim t As New TsqlType With {.Name = s}
        Select Case base
            Case "bit" : t.Kind = "bit"
            Case "int", "integer", "smallint", "tinyint", "identity" : t.Kind = "int" : t.Identity = (base = "identity")
            Case "bigint" : t.Kind = "bigint"
            Case "decimal", "numeric", "dec" : t.Kind = "dec" : t.Prec = If(n > 0, n, 18) : t.Scale = If(args.Length > 1, CInt(Val(args(1))), 0)
            Case "money" : t.Kind = "dec" : t.Prec = 19 : t.Scale = 4
            Case "smallmoney" : t.Kind = "dec" : t.Prec = 10 : t.Scale = 4
            Case "float", "double" : t.Kind = "float"
            Case "real" : t.Kind = "real"
            Case "date" : t.Kind = "date"
            Case "datetime", "smalldatetime", "datetime2", "datetimeoffset" : t.Kind = "datetime"
            Case "time" : t.Kind = "time"
            Case "binary", "varbinary" : t.Kind = "bin" : t.Size = If(n = 0, 30, n)
            Case "image", "timestamp", "rowversion" : t.Kind = "bin"
            Case "char", "nchar", "varchar", "nvarchar" : t.Kind = "text" : t.Size = If(n = 0, 30, n)
            Case "text", "ntext", "xml", "sql_variant" : t.Kind = "text"
            Case "uniqueidentifier" : t.Kind = "text" : t.Size = 36
            Case Else : Return Nothing
        End Select
        Return t
    End Function

    ''' <summary>From a SQLite declared type: INTEGER is the identity key, others carry the SQL Server type after the affinity prefix.</summary>
    Shared Function FromDecl(ByVal decl As String) As TsqlType
        If String.IsNullOrEmpty(decl) Then Return Nothing
        If decl.Equals("INTEGER", StringComparison.OrdinalIgnoreCase) Then Return Parse("identity")
        Return Parse(If(decl.Contains("_"), decl.Substring(decl.IndexOf("_"c) + 1), decl))
    End Function

    ''' <summary>SQLite type name: an affinity prefix that SQLite reads plus the SQL Server name (unknown to Mono.Data.Sqlite, so values come raw).</summary>
    Function SqliteName() As String
        Dim prefix As String = "TEXT_"
        Select Case Kind
            Case "int", "bigint" : prefix = "INT_"
            Case "bit", "dec" : prefix = "NUM_"
            Case "float", "real" : prefix = "REAL_"
            Case "bin" : prefix = "BLOB_"
        End Select
        Return prefix & Name.Replace("(max)", "(-1)")
    End Function
End Class

Friend Class ColInfo
    Public Name As String, Type As TsqlType, BaseTable, BaseColumn As String, IsKey As Boolean, Nullable As Boolean = True
End Class

Friend Class StmtResult
    Public Columns As List(Of ColInfo), Rows As New List(Of Object()), Count As Integer = -1, Cmd As Integer, ErrorText As String, Browse, FmtOnly As Boolean
End Class

Friend Class Database
    Private ReadOnly conn As SqliteConnection
    Public ReadOnly Schema As New Dictionary(Of String, Dictionary(Of String, TsqlType))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly keys As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly notNull As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    <ThreadStatic> Public Shared DivideByZero As Boolean

    Shared Sub New()
        For Each f As Type In {GetType(TextCollation), GetType(DateCollation), GetType(NormFunction), GetType(DivFunction), GetType(YearFunction), GetType(MonthFunction), GetType(DayFunction)}
            SqliteFunction.RegisterFunction(f)
        Next
    End Sub

    Sub New(ByVal file As String, ByVal script As String)
        Dim isNew As Boolean = Not IO.File.Exists(file) OrElse New FileInfo(file).Length = 0
        conn = New SqliteConnection("Data Source=" & file)
        conn.Open()
        Using c As New SqliteCommand("PRAGMA synchronous = OFF", conn) : c.ExecuteNonQuery() : End Using
        LoadSchema()
        If script Is Nothing Then Return
        If Not isNew Then Console.WriteLine("database " & file & " exists: script not run") : Return
        Dim n As Integer = 0
        Using c As New SqliteCommand("BEGIN", conn) : c.ExecuteNonQuery() : End Using
        For Each batch As String In Regex.Split(IO.File.ReadAllText(script), "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            n += 1
            For Each r As StmtResult In Execute(batch, Nothing, New SessionOptions)
                If r.ErrorText IsNot Nothing Then Console.Error.WriteLine(script & ", batch " & n & ": " & r.ErrorText)
            Next
        Next
        Using c As New SqliteCommand("COMMIT", conn) : c.ExecuteNonQuery() : End Using
    End Sub

    ''' <summary>Runs a batch; stops at the first error, which ends the list.</summary>
    Function Execute(ByVal sql As String, ByVal prm As Dictionary(Of String, Object), ByVal opts As SessionOptions) As List(Of StmtResult)
        Dim results As New List(Of StmtResult), stmt As List(Of Tok) = Nothing, translated As String = ""
        SyncLock conn
            Try
                For Each stmt In TSql.Split(TSql.Tokenize(sql))
                    Dim r As StmtResult = Run(stmt, prm, opts, translated)
                    If r IsNot Nothing Then results.Add(r)
                Next
            Catch ex As Exception
                Dim msg As String = ex.Message
                If TypeOf ex Is SqliteException Then msg = msg.Substring(msg.IndexOf(vbLf) + 1).Trim()
                If TypeOf ex Is NullReferenceException OrElse TypeOf ex Is ArgumentOutOfRangeException OrElse TypeOf ex Is InvalidCastException Then msg = "Incorrect syntax (" & ex.Message & ")."
                Console.Error.WriteLine("SQL error: " & msg & vbLf & "  T-SQL: " & If(stmt Is Nothing, sql, TSql.Join(stmt)) & vbLf & "  SQLite: " & translated)
                results.Add(New StmtResult With {.ErrorText = msg})
            End Try
        End SyncLock
        Return results
    End Function

    Private Function Run(ByVal st As List(Of Tok), ByVal prm As Dictionary(Of String, Object), ByVal opts As SessionOptions, ByRef translated As String) As StmtResult
        Dim first As String = st(0).Text.ToUpperInvariant(), tr As New Translator(Me, prm, st)
        translated = ""
        Select Case first
            Case "SET"
                Dim isOn As Boolean = st(st.Count - 1).Is("ON")
                For Each t As Tok In st
                    If t.Is("FMTONLY") Then opts.FmtOnly = isOn
                    If t.Is("NO_BROWSETABLE") Then opts.Browse = isOn
                    If t.Is("NOCOUNT") Then opts.NoCount = isOn
                Next
                Return Nothing
            Case "CREATE"
                If st(1).Is("TABLE") Then CreateTable(st, translated) : Return Nothing
                If st(1).Is("VIEW") Then CreateView(st, translated) : Return Nothing
        End Select
        Dim l As List(Of Tok) = tr.Translate(st)
        translated = TSql.Join(l)
        If first <> "SELECT" Then
            If opts.FmtOnly AndAlso (first = "INSERT" OrElse first = "UPDATE" OrElse first = "DELETE") Then Return Nothing
            Dim count As Integer
            Using cmd As SqliteCommand = Command(l, prm) : count = cmd.ExecuteNonQuery() : End Using
            CheckDivide()
            If first.StartsWith("DROP") Then LoadSchema()
            Select Case first
                Case "INSERT" : Return New StmtResult With {.Count = count, .Cmd = &HC3}
                Case "UPDATE" : Return New StmtResult With {.Count = count, .Cmd = &HC5}
                Case "DELETE" : Return New StmtResult With {.Count = count, .Cmd = &HC4}
            End Select
            Return Nothing
        End If
        Dim res As StmtResult = Query(l, prm, tr)
        res.Browse = opts.Browse : res.FmtOnly = opts.FmtOnly
        Return res
    End Function

    Private Function Command(ByVal l As List(Of Tok), ByVal prm As Dictionary(Of String, Object)) As SqliteCommand
        Dim cmd As New SqliteCommand(TSql.Join(l), conn)
        For Each t As Tok In l
            If t.Kind <> TK.Param Then Continue For
            Dim name As String = t.Text.ToLowerInvariant()
            If cmd.Parameters.Contains(name) Then Continue For
            If prm Is Nothing OrElse Not prm.ContainsKey(name) Then Throw New ApplicationException("Must declare the scalar variable """ & t.Text & """.")
            Dim v As Object = prm(name)
            If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
            If TypeOf v Is Date Then v = Values.DateText(CDate(v))
            If TypeOf v Is TimeSpan Then v = Values.TimeText(CType(v, TimeSpan))
            If TypeOf v Is Decimal Then v = CDbl(v)
            cmd.Parameters.AddWithValue(name, If(v, DBNull.Value))
        Next
        DivideByZero = False
        Return cmd
    End Function

    Private Shared Sub CheckDivide()
        If DivideByZero Then Throw New ApplicationException("Divide by zero error encountered.")
    End Sub

    Private Function Query(ByVal l As List(Of Tok), ByVal prm As Dictionary(Of String, Object), ByVal tr As Translator) As StmtResult
        Dim res As New StmtResult With {.Columns = New List(Of ColInfo), .Cmd = &HC1}
        Dim decl As New List(Of String)
        Using cmd As SqliteCommand = Command(l, prm), r As SqliteDataReader = cmd.ExecuteReader()
            Dim sch As DataTable = r.GetSchemaTable()
            For i As Integer = 0 To r.FieldCount - 1
                Dim c As New ColInfo With {.Name = r.GetName(i), .BaseTable = TryCast(sch.Rows(i)("BaseTableName"), String), .BaseColumn = TryCast(sch.Rows(i)("BaseColumnName"), String)}
                If c.BaseTable = "" OrElse Not Schema.ContainsKey(c.BaseTable) Then c.BaseTable = Nothing : c.BaseColumn = Nothing
                res.Columns.Add(c) : decl.Add(r.GetDataTypeName(i))
            Next
            While r.Read()
                Dim row(r.FieldCount - 1) As Object
                For i As Integer = 0 To r.FieldCount - 1
                    row(i) = If(r.IsDBNull(i), Nothing, r.GetValue(i))
                Next
                res.Rows.Add(row)
            End While
        End Using
        CheckDivide()
        Dim items As List(Of SelectItem) = TSql.SelectItems(l, 0)
        Dim star As Boolean = items.Exists(Function(it) l(it.E).Text = "*")
        For i As Integer = 0 To res.Columns.Count - 1
            Dim c As ColInfo = res.Columns(i), t As TsqlType = TsqlType.FromDecl(decl(i))
            If t Is Nothing Then
                Dim name As String = c.Name
                Dim it As SelectItem = items.Find(Function(x) String.Equals(x.Alias, name, StringComparison.OrdinalIgnoreCase))
                If it Is Nothing AndAlso Not star AndAlso i < items.Count Then it = items(i)
                If it IsNot Nothing Then t = tr.Infer(l, it.S, it.E)
                If t Is Nothing Then t = tr.Column(Nothing, c.Name)
                If t Is Nothing Then t = ByValues(res.Rows, i)
            End If
            If c.BaseTable IsNot Nothing Then
                c.IsKey = keys.ContainsKey(c.BaseTable) AndAlso keys(c.BaseTable).Contains(c.BaseColumn)
                c.Nullable = Not notNull.Contains(c.BaseTable & "." & c.BaseColumn) AndAlso Not t.Identity
            ElseIf t.Identity Then
                t = TsqlType.Parse("int")
            End If
            For Each row As Object() In res.Rows
                row(i) = Values.ToClr(t, row(i))
                If row(i) Is Nothing Then c.Nullable = True
                If t.Kind = "text" AndAlso t.Size > 0 AndAlso row(i) IsNot Nothing AndAlso CStr(row(i)).Length > 4000 Then t = TsqlType.Parse("nvarchar(max)")
            Next
            c.Type = t
            Dim aliased As Boolean = items.Exists(Function(x) String.Equals(x.Alias, c.Name, StringComparison.OrdinalIgnoreCase))
            If Not aliased AndAlso c.Name.IndexOfAny("()+-*/|' ".ToCharArray()) >= 0 Then c.Name = ""
        Next
        res.Count = res.Rows.Count
        Return res
    End Function

    Private Shared Function ByValues(ByVal rows As List(Of Object()), ByVal i As Integer) As TsqlType
        Dim kind As String = "int"
        For Each row As Object() In rows
            Dim v As Object = row(i)
            If TypeOf v Is String Then Return TsqlType.Text
            If TypeOf v Is Byte() Then Return TsqlType.Parse("varbinary(max)")
            If TypeOf v Is Double Then kind = "float"
            If TypeOf v Is Long AndAlso kind = "int" AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then kind = "bigint"
        Next
        Return TsqlType.Parse(kind)
    End Function

    ' ---- schema ----
    Private Sub Exec(ByVal sql As String)
        Using c As New SqliteCommand(sql, conn) : c.ExecuteNonQuery() : End Using
    End Sub

    Private Shared Function Q(ByVal name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ''' <summary>Index of the name after CREATE TABLE|VIEW (skipping a dbo. prefix).</summary>
    Private Shared Function NameAt(ByVal st As List(Of Tok), ByVal k As Integer) As Integer
        While k + 2 < st.Count AndAlso st(k + 1).Text = "." AndAlso st(k + 1).Kind = TK.Op : k += 2 : End While
        Return k
    End Function

    Private Sub CreateTable(ByVal st As List(Of Tok), ByRef translated As String)
        Dim k As Integer = NameAt(st, 2), table As String = st(k).Text
        Dim open As Integer = k + 1, close As Integer = TSql.Match(st, open)
        Dim defs As New List(Of String), pk As List(Of String) = Nothing, types As New Dictionary(Of String, TsqlType)
        Dim parts As List(Of Integer()) = TSql.Parts(st, open + 1, close - 1)
        For Each p As Integer() In parts
            Dim j As Integer = If(st(p(0)).Is("CONSTRAINT"), p(0) + 2, p(0))
            If st(j).Is("PRIMARY") Then
                Dim o As Integer = j
                While Not st(o).Text = "(" : o += 1 : End While
                pk = New List(Of String)
                For m As Integer = o + 1 To TSql.Match(st, o) - 1
                    If st(m).IsName AndAlso Not st(m).Is("ASC", "DESC") Then pk.Add(st(m).Text)
                Next
            End If
        Next
        For Each p As Integer() In parts
            If st(p(0)).Is("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then Continue For
            Dim c As New ColumnDef(st, p(0), p(1))
            If c.Identity AndAlso (pk Is Nothing OrElse (pk.Count = 1 AndAlso pk(0).Equals(c.Name, StringComparison.OrdinalIgnoreCase))) Then
                defs.Add(Q(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT") ' IDENTITY: numbered by SQLite's row id
                types(c.Name) = TsqlType.Parse("identity") : pk = Nothing
            Else
                defs.Add(c.Sql())
                types(c.Name) = c.Type
            End If
        Next
        If pk IsNot Nothing Then defs.Add("PRIMARY KEY (" & String.Join(", ", pk.ConvertAll(AddressOf Q)) & ")")
        translated = "CREATE TABLE " & Q(table) & " (" & String.Join(", ", defs) & ")"
        Exec(translated)
        Triggers(table, types)
        LoadSchema()
    End Sub

    ''' <summary>Triggers that store values as SQL Server would: bits 0/1, dates 'yyyy-MM-dd HH:mm:ss', decimals rounded, '' as 0 in numbers.</summary>
    Private Sub Triggers(ByVal table As String, ByVal types As Dictionary(Of String, TsqlType))
        Dim sets As New List(Of String)
        For Each kv As KeyValuePair(Of String, TsqlType) In types
            If kv.Value IsNot Nothing AndAlso Not kv.Value.Identity AndAlso "bit int bigint dec float real date datetime time".Split(" "c).Contains(kv.Value.Kind) Then
                sets.Add(Q(kv.Key) & " = TSQL_NORM('" & kv.Value.Name & "', " & Q(kv.Key) & ")")
            End If
        Next
        If sets.Count = 0 Then Return
        Dim norm As String = " ON " & Q(table) & " BEGIN UPDATE " & Q(table) & " SET " & String.Join(", ", sets) & " WHERE rowid = NEW.rowid; END"
        Exec("CREATE TRIGGER " & Q("tsql_ins_" & table) & " AFTER INSERT" & norm)
        Exec("CREATE TRIGGER " & Q("tsql_upd_" & table) & " AFTER UPDATE" & norm)
    End Sub

    Private Sub CreateView(ByVal st As List(Of Tok), ByRef translated As String)
        Dim k As Integer = NameAt(st, 2), a As Integer = k + 1
        While Not st(a).Is("AS") : a += 1 : End While
        Dim body As List(Of Tok) = st.GetRange(a + 1, st.Count - a - 1)
        translated = "CREATE VIEW " & Q(st(k).Text) & " AS " & TSql.Join(New Translator(Me, Nothing, body).Translate(body))
        Exec(translated)
        LoadSchema()
    End Sub

    ''' <summary>Reads tables and views back from SQLite: declared types, keys, NOT NULL; view expressions typed by inference.</summary>
    Private Sub LoadSchema()
        Schema.Clear() : keys.Clear() : notNull.Clear()
        Dim objs As New List(Of String())
        Using c As New SqliteCommand("SELECT type, name, sql FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' ORDER BY rowid", conn), r As SqliteDataReader = c.ExecuteReader()
            While r.Read() : objs.Add({r.GetString(0), r.GetString(1), r.GetString(2)}) : End While
        End Using
        For Each o As String() In objs
            Dim cols As New Dictionary(Of String, TsqlType)(StringComparer.OrdinalIgnoreCase), missing As New List(Of String)
            Schema(o(1)) = cols
            keys(o(1)) = New List(Of String)
            Using c As New SqliteCommand("PRAGMA table_info(" & Q(o(1)) & ")", conn), r As SqliteDataReader = c.ExecuteReader()
                While r.Read()
                    Dim name As String = r.GetString(1), t As TsqlType = TsqlType.FromDecl(If(r.IsDBNull(2), "", r.GetString(2)))
                    cols(name) = t
                    If t Is Nothing Then missing.Add(name)
                    If Convert.ToInt64(r.GetValue(3)) <> 0 Then notNull.Add(o(1) & "." & name)
                    If Convert.ToInt64(r.GetValue(5)) <> 0 AndAlso o(0) = "table" Then keys(o(1)).Add(name)
                End While
            End Using
            If missing.Count = 0 Then Continue For
            Dim body As List(Of Tok) = TSql.Tokenize(o(2)), tr As New Translator(Me, Nothing, body)
            For Each it As SelectItem In TSql.SelectItems(body, 0)
                If it.Alias IsNot Nothing AndAlso missing.Contains(it.Alias) Then cols(it.Alias) = tr.Infer(body, it.S, it.E)
            Next
        Next
    End Sub
End Class

''' <summary>One column of CREATE TABLE: name, type, IDENTITY, and the NOT NULL, PRIMARY KEY and DEFAULT that SQLite keeps.</summary>
Friend Class ColumnDef
    Public Name As String, Type As TsqlType, Identity As Boolean
    Private ReadOnly attrs As New List(Of String)

    Sub New(ByVal st As List(Of Tok), ByVal s As Integer, ByVal e As Integer)
        Name = st(s).Text
        Dim j As Integer = s + 1, typ As String = st(j).Text
        If j + 1 <= e AndAlso st(j + 1).Text = "(" Then
            Dim close As Integer = TSql.Match(st, j + 1)
            For m As Integer = j + 1 To close : typ &= st(m).Text : Next
            j = close
        End If
        Type = TsqlType.Parse(typ)
        If Type Is Nothing Then Throw New ApplicationException("Cannot find data type " & typ & ".")
        j += 1
        While j <= e
            Dim t As Tok = st(j)
            If t.Is("IDENTITY") Then
                Identity = True
                If j + 1 <= e AndAlso st(j + 1).Text = "(" Then j = TSql.Match(st, j + 1)
            ElseIf t.Is("NOT") Then
                attrs.Add("NOT NULL") : j += 1
            ElseIf t.Is("PRIMARY") Then
                attrs.Add("PRIMARY KEY") : j += 1
            ElseIf t.Is("CONSTRAINT") Then
                j += 1
            ElseIf t.Is("DEFAULT") Then
                Dim d As Integer = j + 1, de As Integer = d
                If st(d).Text = "(" Then
                    de = TSql.Match(st, d)
                ElseIf st(d).Is("-") Then
                    de = d + 1
                ElseIf d + 1 <= e AndAlso st(d + 1).Text = "(" Then
                    de = TSql.Match(st, d + 1)
                End If
                Dim expr As List(Of Tok) = st.GetRange(d, de - d + 1)
                attrs.Add("DEFAULT (" & TSql.Join(New Translator(Nothing, Nothing, New List(Of Tok)).Pass1(expr, 0, expr.Count - 1)) & ")")
                j = de
            End If
            j += 1
        End While
    End Sub

    ''' <summary>The SQLite column: text compares as SQL Server's CI collation does, dates and times by their value.</summary>
    Function Sql() As String
        Dim coll As String = If(Type.Kind = "text", " COLLATE TSQL", If(Type.Kind.StartsWith("date") OrElse Type.Kind = "time", " COLLATE TDATE", ""))
        Return """" & Name & """ " & Type.SqliteName() & coll & If(attrs.Count > 0, " " & String.Join(" ", attrs), "")
    End Function
End Class

''' <summary>Value conversions shared by the SQL functions, the triggers and the result rows.</summary>
Friend Module Values
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
        "M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm", "M/d/yyyy h:mm tt", "M/d/yyyy H:mm:ss.FFFFFFF", "yyyyMMdd", "yyyy/M/d", "yyyy/M/d H:mm:ss"}
    Private ReadOnly TimeFormats As String() = {"H:mm:ss", "H:mm:ss.FFFFFFF", "h:mm:ss tt", "H:mm", "h:mm tt"}

    Function DateText(ByVal d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
    End Function

    Function TimeText(ByVal t As TimeSpan) As String
        Return New Date(t.Ticks Mod TimeSpan.TicksPerDay).ToString("HH:mm:ss", Inv)
    End Function

    Function ParseDate(ByVal v As Object, ByRef d As Date) As Boolean
        If TypeOf v Is Date Then d = CDate(v) : Return True
        Dim s As String = TryCast(v, String)
        Return s IsNot Nothing AndAlso Date.TryParseExact(s.Trim(), DateFormats, Inv, DateTimeStyles.None, d)
    End Function

    Function ParseTime(ByVal v As Object, ByRef t As TimeSpan) As Boolean
        Dim s As String = TryCast(v, String), d As Date
        If s IsNot Nothing AndAlso Date.TryParseExact(s.Trim(), TimeFormats, Inv, DateTimeStyles.None, d) Then t = d.TimeOfDay : Return True
        If ParseDate(v, d) Then t = d.TimeOfDay : Return True
        Return False
    End Function

    Private Function Number(ByVal v As Object, ByRef n As Double) As Boolean
        If TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal Then n = Convert.ToDouble(v) : Return True
        Dim s As String = TryCast(v, String)
        If s Is Nothing Then Return False
        If s.Trim() = "" Then n = 0 : Return True
        Return Double.TryParse(s, NumberStyles.Float, Inv, n)
    End Function

    ''' <summary>CONVERT(type, v) and the stored form of v in a column of that type; v unchanged when it does not convert.</summary>
    Function Norm(ByVal t As TsqlType, ByVal v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull OrElse t Is Nothing Then Return v
        Dim n As Double, d As Date, ts As TimeSpan
        Select Case t.Kind
            Case "bit"
                If TypeOf v Is String AndAlso Boolean.TryParse(CStr(v).Trim(), False) Then Return If(Boolean.Parse(CStr(v).Trim()), 1L, 0L)
                If Number(v, n) Then Return If(n <> 0, 1L, 0L)
            Case "int", "bigint"
                If Number(v, n) Then Return CLng(Math.Truncate(n))
            Case "dec"
                If Number(v, n) Then Return Math.Round(n, Math.Min(t.Scale, 15), MidpointRounding.AwayFromZero)
            Case "float", "real"
                If Number(v, n) Then Return n
            Case "date", "datetime"
                If ParseDate(v, d) Then Return DateText(If(t.Kind = "date", d.Date, d))
            Case "time"
                If ParseTime(v, ts) Then Return TimeText(ts)
            Case "text"
                If Not TypeOf v Is Byte() Then Return Convert.ToString(v, Inv)
        End Select
        Return v
    End Function

    ''' <summary>A stored SQLite value as the CLR value its SQL Server type gives (Nothing for NULL or what does not convert).</summary>
    Function ToClr(ByVal t As TsqlType, ByVal v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Dim n As Double, d As Date, ts As TimeSpan
        Select Case t.Kind
            Case "bit"
                v = Norm(t, v)
                If TypeOf v Is Long Then Return CLng(v) <> 0
            Case "int", "bigint", "dec", "float", "real"
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return Nothing
                If Not Number(v, n) Then Return Nothing
                Try
                    Select Case t.Kind
                        Case "int" : Return CInt(Math.Truncate(n))
                        Case "bigint" : Return If(TypeOf v Is Long, CLng(v), CLng(Math.Truncate(n)))
                        Case "dec" : Return If(TypeOf v Is Long, CDec(CLng(v)), If(TypeOf v Is String, Decimal.Parse(CStr(v), NumberStyles.Float, Inv), CDec(n)))
                        Case Else : Return n
                    End Select
                Catch ex As OverflowException
                End Try
            Case "date", "datetime"
                If ParseDate(v, d) Then Return If(t.Kind = "date", d.Date, d)
            Case "time"
                If ParseTime(v, ts) Then Return ts
            Case "bin"
                If TypeOf v Is Byte() Then Return v
                If TypeOf v Is String Then Return Encoding.UTF8.GetBytes(CStr(v))
            Case Else
                If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
                Return Convert.ToString(v, Inv)
        End Select
        Return Nothing
    End Function
End Module

' ---- SQL functions and collations registered with Mono.Data.Sqlite ----
<SqliteFunction(Name:="TSQL", FuncType:=FunctionType.Collation)>
Friend Class TextCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(ByVal a As String, ByVal b As String) As Integer
        Return String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class

<SqliteFunction(Name:="TDATE", FuncType:=FunctionType.Collation)>
Friend Class DateCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(ByVal a As String, ByVal b As String) As Integer
        Dim da, db As Date, ta, tb As TimeSpan
        If a.Length = b.Length AndAlso a.Length >= 10 AndAlso a(4) = "-"c AndAlso b(4) = "-"c Then Return String.CompareOrdinal(a, b)
        If Values.ParseDate(a, da) AndAlso Values.ParseDate(b, db) Then Return da.CompareTo(db)
        If Values.ParseTime(a, ta) AndAlso Values.ParseTime(b, tb) Then Return ta.CompareTo(tb)
        Return String.CompareOrdinal(a, b)
    End Function
End Class

' (Mono.Data.Sqlite does not catch exceptions thrown in these callbacks: they must not throw.)
<SqliteFunction(Name:="TSQL_NORM", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class NormFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Try
            Return Values.Norm(TsqlType.Parse(CStr(args(0))), args(1))
        Catch ex As Exception
            Return args(1)
        End Try
    End Function
End Class

''' <summary>The divisor of '/': as a float (so that the division is not an integer one); 0 makes the statement fail.</summary>
<SqliteFunction(Name:="TSQL_DIV", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class DivFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Dim n As Object = Values.Norm(TsqlType.Parse("float"), args(0))
        If Not TypeOf n Is Double Then Return Nothing
        If CDbl(n) = 0 Then Database.DivideByZero = True : Return Nothing
        Return n
    End Function
End Class

''' <summary>YEAR, MONTH and DAY of a stored date.</summary>
Friend MustInherit Class DateFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Dim d As Date
        If Not Values.ParseDate(args(0), d) Then Return Nothing
        Return Calc(d)
    End Function

    Protected MustOverride Function Calc(ByVal d As Date) As Object
End Class

<SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class YearFunction
    Inherits DateFunction
    Protected Overrides Function Calc(ByVal d As Date) As Object
        Return d.Year
    End Function
End Class

<SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class MonthFunction
    Inherits DateFunction
    Protected Overrides Function Calc(ByVal d As Date) As Object
        Return d.Month
    End Function
End Class

<SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class DayFunction
    Inherits DateFunction
    Protected Overrides Function Calc(ByVal d As Date) As Object
        Return d.Day
    End Function
End Class
