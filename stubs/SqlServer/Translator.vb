' Stand-in for SQL Server: rewrites one T-SQL statement into SQLite's dialect and infers SQL Server result types.
Public Class Translator
    ReadOnly S As Session, T As List(Of Tok)
    Public Binds As New List(Of Object)
    ''' <summary>Tables named in the statement: {database, table}.</summary>
    Public Tables As New List(Of String())
    Dim SelA, SelB As Integer, InSet As Boolean
    Shared ReadOnly Hints_ As New HashSet(Of String) From {"NOLOCK", "ROWLOCK", "UPDLOCK", "READUNCOMMITTED", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "PAGLOCK", "XLOCK", "NOWAIT", "INDEX", "READCOMMITTED", "SERIALIZABLE", "REPEATABLEREAD", "FORCESEEK"}
    Shared ReadOnly NotAlias As New HashSet(Of String) From {"WHERE", "ON", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "ORDER", "GROUP", "HAVING", "UNION", "SET", "VALUES", "WITH", "AS", "SELECT", "FROM", "EXCEPT", "INTERSECT", "OPTION", "WHEN", "THEN", "ELSE", "END", "AND", "OR", ""}
    Shared ReadOnly Cmp As New HashSet(Of String) From {"=", "<", ">", "<=", ">=", "<>", "!=", "!<", "!>"}
    Shared ReadOnly Funcs As New Dictionary(Of String, String) From {{"ISNULL", "IFNULL"}, {"GETDATE", "tnow"}, {"SYSDATETIME", "tnow"}, {"LEN", "tlen"}, {"CHARINDEX", "tcharindex"}, {"SUBSTRING", "substr"}, {"NEWID", "tnewid"}}

    Public Sub New(s As Session, t As List(Of Tok))
        Me.S = s : Me.T = t
    End Sub

    Function Kw(i As Integer) As String
        Return If(i >= 0 AndAlso i < T.Count, T(i).Kw, "")
    End Function

    ''' <summary>Is the name at i where a table is named (after FROM, JOIN, INTO, UPDATE, DELETE, INSERT, TABLE)?</summary>
    Function TablePos(i As Integer) As Boolean
        If T(i).K <> "n" OrElse i = 0 Then Return False
        Dim p = Kw(i - 1), me_ = T(i).Kw
        If p = "INTO" OrElse p = "TABLE" Then Return True
        If p = "FROM" OrElse p = "JOIN" OrElse p = "UPDATE" Then Return i + 1 >= T.Count OrElse Not T(i + 1).Is_("(") OrElse Hints_.Contains(Kw(i + 2))
        If T(i - 1).Is_(",") Then
            Dim d = 0
            For j = i - 1 To 0 Step -1
                If T(j).Is_(")") Then d += 1
                If T(j).Is_("(") Then
                    If d = 0 Then Return False
                    d -= 1
                End If
                If d = 0 Then
                    Dim q = Kw(j)
                    If q = "FROM" Then Return True
                    If q = "SELECT" OrElse q = "WHERE" OrElse q = "ON" OrElse q = "SET" OrElse q = "VALUES" OrElse q = "BY" OrElse q = "INTO" Then Return False
                End If
            Next
            Return False
        End If
        If p = "DELETE" Then Return me_ <> "FROM"
        If p = "INSERT" Then Return me_ <> "INTO"
        Return False
    End Function

    ''' <summary>{database, table, schema} of a table name; schema "sys" for catalog views.</summary>
    Function Resolve(tk As Tok) As String()
        Dim p = tk.Parts
        Dim db = S.Db, sch = ""
        If p.Count >= 3 Then
            If p(p.Count - 3) <> "" Then db = Store.DbName(p(p.Count - 3))
            sch = p(p.Count - 2)
        ElseIf p.Count = 2 Then
            sch = p(0)
        End If
        If Not sch.Equals("sys", StringComparison.OrdinalIgnoreCase) Then sch = ""
        Dim known As Boolean = Store.Known(db)
        If Not known Then Store.EnsureDb(db)
        Return {db, tk.Last, sch}
    End Function

    Function ColType(name As String) As SqlT
        For Each tb In Tables
            Dim cols = Store.Cols(tb(0), tb(1))
            If cols Is Nothing Then Continue For
            For Each c In cols
                If c.Name.Equals(name, StringComparison.OrdinalIgnoreCase) Then Return c.T
            Next
        Next
        Return Nothing
    End Function

    Function Bind(v As Object) As String
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then v = CLng(v)
        If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then v = If(CDec(v) = Decimal.Truncate(CDec(v)) AndAlso Math.Abs(CDec(v)) < 9.0E+18D, CObj(CLng(v)), CObj(CDbl(v)))
        If TypeOf v Is Single Then v = CDbl(v)
        If TypeOf v Is DateTime Then v = SqlT.Canon(CDate(v))
        If TypeOf v Is Guid Then v = v.ToString().ToUpperInvariant()
        If v Is Nothing Then v = DBNull.Value
        Binds.Add(v)
        Return "?"
    End Function

    ''' <summary>Value of a variable, a parameter or a @@function.</summary>
    Function VarValue(n As String) As Object
        Select Case n.ToUpperInvariant()
            Case "@@IDENTITY" : Return S.LastIdentity
            Case "@@ROWCOUNT" : Return S.RowCount
            Case "@@TRANCOUNT" : Return S.TranCount
            Case "@@SPID" : Return S.Spid
            Case "@@VERSION" : Return "Microsoft SQL Server 2019 (stand-in on SQLite)"
            ' Here @@ERROR always gives 0 and @@VERSION gives a fixed text. In SQL Server, @@ERROR
            ' is the error number of the last statement.
            Case "@@ERROR" : Return 0
        End Select
        Dim v As Var = Nothing
        If S.Vars.TryGetValue(n, v) Then Return v.V
        Dim o As Object = Nothing
        If S.Pars.TryGetValue(n, o) Then Return o
        Throw New SqlErr(137, "Must declare the scalar variable """ & n & """.")
    End Function

    Function VarType(n As String) As SqlT
        Dim v As Var = Nothing
        If S.Vars.TryGetValue(n, v) Then Return v.T
        Dim o As Object = Nothing
        If S.Pars.TryGetValue(n, o) AndAlso o IsNot DBNull.Value Then Return SqlT.OfValue(o)
        Return Nothing
    End Function

    ''' <summary>A single-token value (literal, variable, NULL, signed number) at i..e-1, or Nothing.</summary>
    Function Single_(i As Integer, e As Integer, ByRef v As Object) As Boolean
        If e - i = 1 Then
            Dim x = T(i)
            If x.K = "s" Then v = x.T : Return True
            If x.K = "v" Then v = VarValue(x.T) : Return True
            If x.K = "d" Then v = Decimal.Parse(x.T, Globalization.NumberStyles.Float, SqlT.Inv) : Return True
            If x.Kw = "NULL" Then v = DBNull.Value : Return True
        End If
        If e - i = 2 AndAlso T(i).Is_("-") AndAlso T(i + 1).K = "d" Then v = -Decimal.Parse(T(i + 1).T, Globalization.NumberStyles.Float, SqlT.Inv) : Return True
        Return False
    End Function

    Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Function Name(tk As Tok) As String
        Return String.Join(".", tk.Parts.Where(Function(p) p <> "").Select(Function(p) If(p = "*", p, """" & p.Replace("""", """""") & """")))
    End Function

    ''' <summary>Collects the tables named in a..b-1 (their columns give the types for conversions).</summary>
    Public Sub Prescan(a As Integer, b As Integer)
        For i = a To b - 1
            If TablePos(i) Then
                Dim r = Resolve(T(i))
                If r(2) = "" Then Tables.Add(r)
            End If
        Next
    End Sub

    Public Function Statement(a As Integer, b As Integer) As String
        Prescan(a, b)
        If Kw(a) = "SELECT" Then
            SelA = a + 1
            If Kw(SelA) = "DISTINCT" OrElse Kw(SelA) = "ALL" Then SelA += 1
            If Kw(SelA) = "TOP" Then SelA += If(T(SelA + 1).Is_("("), 4, 2)
            If Kw(SelA) = "PERCENT" Then SelA += 1
            SelB = b
            Dim d = 0
            For j = SelA To b - 1
                If T(j).Is_("(") Then d += 1
                If T(j).Is_(")") Then d -= 1
                If d = 0 AndAlso (Kw(j) = "FROM" OrElse Kw(j) = "INTO" OrElse Kw(j) = "WHERE" OrElse Kw(j) = "UNION" OrElse Kw(j) = "ORDER" OrElse Kw(j) = "GROUP") Then SelB = j : Exit For
            Next
        End If
        If SelB > SelA Then
            For Each it In Split(T, SelA, SelB)
                If it(1) - it(0) >= 3 AndAlso T(it(0)).K = "n" AndAlso T(it(0) + 1).Is_("=") Then EqItems(it(0)) = it(1)
            Next
        End If
        Return Range(a, b, True)
    End Function
    ReadOnly EqItems As New Dictionary(Of Integer, Integer)

    ''' <summary>Translates tokens a..b-1. top: the statement's own level (INSERT values, UPDATE SET).</summary>
    Public Function Range(a As Integer, b As Integer, Optional top As Boolean = False) As String
        Dim sb As New Text.StringBuilder, topN As String = Nothing
        Dim insCols As List(Of String) = Nothing, insTable As String() = Nothing
        Dim i = a
        Dim skipA = -1, skipB = -1
        If Kw(a) = "SELECT" Then
            Dim j = a + 1
            If Kw(j) = "DISTINCT" OrElse Kw(j) = "ALL" Then j += 1
            If Kw(j) = "TOP" Then
                skipA = j
                If T(j + 1).Is_("(") Then
                    Dim m = Match(T, j + 1)
                    topN = Range(j + 2, m)
                    skipB = m + 1
                Else
                    topN = If(T(j + 1).K = "v", Bind(VarValue(T(j + 1).T)), T(j + 1).T)
                    skipB = j + 2
                End If
                If Kw(skipB) = "PERCENT" Then skipB += 1
            End If
        End If
        While i < b
            If i = skipA Then i = skipB : Continue While
            If top AndAlso EqItems.ContainsKey(i) Then
                sb.Append("(").Append(Range(i + 2, EqItems(i))).Append(") AS """).Append(T(i).Last).Append(""" ")
                i = EqItems(i) : Continue While
            End If
            Dim x = T(i), k = x.Kw
            Dim nx = If(i + 1 < b, T(i + 1), Nothing)
            If x.K = "s" Then
                sb.Append(Lit(x.T)).Append(" ")
            ElseIf x.K = "d" Then
                sb.Append(x.T).Append(" ")
            ElseIf x.K = "v" Then
                sb.Append(Bind(VarValue(x.T))).Append(" ")
            ElseIf x.K = "o" Then
                If x.T = "(" Then
                    Dim m = Match(T, i)
                    ' A parenthesised list of table hints is dropped here, so NOLOCK, UPDLOCK and
                    ' the other hints have none of the locking effect they have in SQL Server.
                    If m > i + 1 AndAlso Hints_.Contains(Kw(i + 1)) Then i = m + 1 : Continue While
                    sb.Append("(").Append(Range(i + 1, m)).Append(") ")
                    i = m + 1 : Continue While
                ElseIf x.T = "+" Then
                    sb.Append(If(Stringy(i - 1) OrElse Stringy(i + 1), "|| ", "+ "))
                ElseIf x.T = "!=" Then
                    sb.Append("<> ")
                Else
                    sb.Append(x.T).Append(" ")
                End If
            Else
                ' a name: keyword, function, table or column
                If k = "WITH" AndAlso nx IsNot Nothing AndAlso nx.Is_("(") AndAlso Hints_.Contains(Kw(i + 2)) Then
                    i = Match(T, i + 1) + 1 : Continue While
                End If
                If (k = "CAST" OrElse k = "CONVERT" OrElse k = "TRY_CAST" OrElse k = "TRY_CONVERT") AndAlso nx IsNot Nothing AndAlso nx.Is_("(") Then
                    Dim m = Match(T, i + 1)
                    Dim ea, eb, ta, tb As Integer
                    If k.EndsWith("CAST") Then
                        Dim asI = -1, d = 0
                        For j = i + 2 To m - 1
                            If T(j).Is_("(") Then d += 1
                            If T(j).Is_(")") Then d -= 1
                            If d = 0 AndAlso Kw(j) = "AS" Then asI = j
                        Next
                        If asI < 0 Then Throw New SqlErr(102, "Incorrect syntax near 'CAST'.")
                        ea = i + 2 : eb = asI : ta = asI + 1 : tb = m
                    Else
                        Dim parts = Split(T, i + 2, m)
                        ta = parts(0)(0) : tb = parts(0)(1) : ea = parts(1)(0) : eb = parts(1)(1)
                    End If
                    Dim ty = String.Join("", T.Skip(ta).Take(tb - ta).Select(Function(y) If(y.K = "n", y.Last, y.T)))
                    sb.Append("tcast(").Append(Range(ea, eb)).Append(", ").Append(Lit(ty)).Append(") ")
                    i = m + 1 : Continue While
                End If
                If (k = "SCOPE_IDENTITY" OrElse k = "IDENT_CURRENT") AndAlso nx IsNot Nothing AndAlso nx.Is_("(") Then
                    ' SCOPE_IDENTITY and IDENT_CURRENT both return the session's last identity
                    ' here, and IDENT_CURRENT ignores its table argument. In SQL Server,
                    ' IDENT_CURRENT gives the last identity made in that table by any session, and
                    ' SCOPE_IDENTITY leaves out values made by triggers.
                    sb.Append(Bind(S.LastIdentity)).Append(" ")
                    i = Match(T, i + 1) + 1 : Continue While
                End If
                If k = "COLLATE" AndAlso nx IsNot Nothing Then
                    Dim c = nx.Last.ToUpperInvariant()
                    sb.Append(If(c.Contains("_BIN") OrElse c.Contains("_CS"), "COLLATE BINARY ", "COLLATE TR "))
                    i += 2 : Continue While
                End If
                If k = "CURRENT_TIMESTAMP" Then sb.Append("tnow() ") : i += 1 : Continue While
                If nx IsNot Nothing AndAlso nx.Is_("(") AndAlso Funcs.ContainsKey(k) Then sb.Append(Funcs(k)).Append(" ") : i += 1 : Continue While
                If (k = "LEFT" OrElse k = "RIGHT") AndAlso nx IsNot Nothing AndAlso nx.Is_("(") Then sb.Append("t" & k.ToLowerInvariant() & " ") : i += 1 : Continue While
                If k = "INSERT" AndAlso Kw(i + 1) <> "INTO" Then sb.Append("INSERT INTO ") : i += 1 : Continue While
                If k = "DELETE" AndAlso Kw(i + 1) <> "FROM" Then sb.Append("DELETE FROM ") : i += 1 : Continue While
                If top AndAlso k = "SET" AndAlso Kw(a) = "UPDATE" Then InSet = True
                If top AndAlso (k = "WHERE" OrElse k = "FROM") Then InSet = False
                If top AndAlso k = "VALUES" AndAlso insTable IsNot Nothing Then
                    sb.Append("VALUES ")
                    i += 1
                    Dim cols = Store.Cols(insTable(0), insTable(1))
                    If insCols Is Nothing AndAlso cols IsNot Nothing Then insCols = cols.Where(Function(c) Not c.T.Ident).Select(Function(c) c.Name).ToList()
                    While i < b AndAlso T(i).Is_("(")
                        Dim m = Match(T, i)
                        Dim vals = Split(T, i + 1, m)
                        Dim outs As New List(Of String)
                        For n = 0 To vals.Count - 1
                            Dim v As Object = Nothing
                            Dim ct As SqlT = Nothing
                            If insCols IsNot Nothing AndAlso n < insCols.Count Then ct = ColType(insCols(n))
                            If ct IsNot Nothing AndAlso Single_(vals(n)(0), vals(n)(1), v) Then
                                outs.Add(Bind(ct.Store(v)))
                            Else
                                outs.Add(Range(vals(n)(0), vals(n)(1)))
                            End If
                        Next
                        sb.Append("(").Append(String.Join(", ", outs)).Append(")")
                        i = m + 1
                        If i < b AndAlso T(i).Is_(",") Then sb.Append(", ") : i += 1
                    End While
                    Continue While
                End If
                If TablePos(i) Then
                    Dim r = Resolve(x)
                    If r(2) <> "" Then
                        Dim alias_ = If(NotAlias.Contains(Kw(i + 1)) OrElse i + 1 >= b, " AS " & r(1), "")
                        Select Case r(1).ToLowerInvariant()
                            Case "tables", "objects", "all_objects"
                                ' Only the sys views tables, objects, all_objects, databases and
                                ' columns exist here, each with a few columns. The objects view
                                ' lists only user tables, with type 'U', while SQL Server's
                                ' sys.objects also lists views, procedures, constraints and other
                                ' objects.
                                sb.Append("(SELECT name COLLATE TR AS name, rowid AS object_id, 'U' AS type FROM " & Store.Q(r(0)) & ".sqlite_master WHERE type='table')" & alias_ & " ")
                            Case "databases"
                                Dim names = Store.Cat.Keys.ToList()
                                For Each f In IO.Directory.GetFiles(Store.DataDir, "*.db")
                                    Dim nm = IO.Path.GetFileNameWithoutExtension(f)
                                    If Not names.Contains(nm, StringComparer.OrdinalIgnoreCase) Then names.Add(nm)
                                Next
                                sb.Append("(SELECT " & String.Join(" UNION ALL SELECT ", names.Select(Function(n) Lit(n) & " AS name")) & ")" & alias_ & " ")
                            Case "columns"
                                sb.Append("(SELECT p.name COLLATE TR AS name, m.rowid AS object_id FROM " & Store.Q(r(0)) & ".sqlite_master m JOIN pragma_table_info(m.name, " & Lit(r(0)) & ") p WHERE m.type='table')" & alias_ & " ")
                            Case Else
                                Throw New SqlErr(208, "Invalid object name 'sys." & r(1) & "'.")
                        End Select
                    Else
                        sb.Append(Store.Q(r(0))).Append(".""").Append(r(1).Replace("""", """""")).Append(""" ")
                        If top AndAlso (Kw(i - 1) = "INTO" OrElse Kw(i - 1) = "INSERT") Then
                            insTable = r
                            If i + 1 < b AndAlso T(i + 1).Is_("(") Then
                                Dim m = Match(T, i + 1)
                                insCols = Split(T, i + 2, m).Select(Function(p) T(p(0)).Last).ToList()
                                sb.Append("(" & String.Join(", ", insCols.Select(Function(c) """" & c & """")) & ") ")
                                i = m + 1 : Continue While
                            End If
                        End If
                    End If
                    i += 1 : Continue While
                End If
                ' column compared with or set to one value: convert the value as SQL Server would
                If x.Parts.Count >= 1 AndAlso k <> "NULL" AndAlso nx IsNot Nothing AndAlso nx.K = "o" AndAlso Cmp.Contains(nx.T) Then
                    Dim e = i + 3
                    If e - 1 < b AndAlso T(e - 1).Is_("-") Then e += 1
                    Dim v As Object = Nothing
                    Dim ct = ColType(x.Last)
                    Dim assign = top AndAlso InSet AndAlso nx.T = "="
                    If ct IsNot Nothing AndAlso (assign OrElse ct.Kind <> "STR") AndAlso e <= b AndAlso (e = b OrElse Not (T(e).K = "o" AndAlso "+-*/|%(".Contains(T(e).T(0)))) AndAlso Single_(i + 2, e, v) AndAlso v IsNot DBNull.Value Then
                        If ct.Kind = "STR" AndAlso Not assign Then v = v Else v = ct.Store(v)
                        sb.Append(Name(x)).Append(" ").Append(If(nx.T = "!=", "<>", nx.T)).Append(" ").Append(Bind(v)).Append(" ")
                        i = e : Continue While
                    End If
                End If
                If x.Parts.Count = 1 AndAlso Not x.Quoted Then
                    sb.Append(x.Parts(0)).Append(" ")
                Else
                    sb.Append(Name(x)).Append(" ")
                End If
            End If
            i += 1
        End While
        ' TOP becomes a trailing LIMIT only when the statement starts with SELECT, so TOP in
        ' UPDATE or DELETE is passed through unchanged. TOP ... PERCENT is taken as a plain row
        ' count here, whereas SQL Server returns that percentage of the rows.
        If topN IsNot Nothing Then sb.Append(" LIMIT ").Append(topN)
        Return sb.ToString()
    End Function

    ''' <summary>Does the token at i give a string (a literal, a text column, a string variable)?</summary>
    Function Stringy(i As Integer) As Boolean
        If i < 0 OrElse i >= T.Count Then Return False
        Dim x = T(i)
        If x.K = "s" Then Return True
        If x.K = "v" Then
            Dim vt = VarType(x.T)
            Return vt IsNot Nothing AndAlso vt.Kind = "STR"
        End If
        If x.K = "n" Then
            Dim ct = ColType(x.Last)
            Return ct IsNot Nothing AndAlso ct.Kind = "STR"
        End If
        If x.Is_(")") Then
            ' a call such as UPPER(x) or CAST(x AS VARCHAR)
            Dim d = 0
            For j = i To 0 Step -1
                If T(j).Is_(")") Then d += 1
                If T(j).Is_("(") Then
                    d -= 1
                    If d = 0 Then
                        Dim ty = Infer(If(j > 0 AndAlso T(j - 1).K = "n", j - 1, j), i + 1)
                        Return ty IsNot Nothing AndAlso ty.Kind = "STR"
                    End If
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>SQL Server types of the result columns (Nothing: take SQLite's declared type or the values).</summary>
    Public Anon As Boolean()
    Public Function Hints(n As Integer) As SqlT()
        Dim r(n - 1) As SqlT
        ReDim Anon(n - 1)
        If SelB <= SelA Then Return r
        Dim items = Split(T, SelA, SelB)
        Dim stars = items.Where(Function(it) it(1) - it(0) = 1 AndAlso (T(it(0)).Is_("*") OrElse (T(it(0)).K = "n" AndAlso T(it(0)).Last = "*"))).Count()
        Dim firstStar = items.FindIndex(Function(it) it(1) - it(0) = 1 AndAlso (T(it(0)).Is_("*") OrElse (T(it(0)).K = "n" AndAlso T(it(0)).Last = "*")))
        If stars = 0 AndAlso items.Count <> n Then Return r
        For j = 0 To items.Count - 1
            Dim pos As Integer
            If stars = 0 OrElse j < firstStar Then
                pos = j
            ElseIf j > firstStar AndAlso stars = 1 Then
                pos = n - (items.Count - j)
            Else
                Continue For
            End If
            If pos < 0 OrElse pos >= n Then Continue For
            Dim a = items(j)(0), b = items(j)(1)
            Dim b0 = b
            If b - a >= 2 AndAlso Kw(b - 2) = "AS" Then
                b -= 2
            ElseIf b - a >= 2 AndAlso T(b - 1).K = "n" AndAlso Not NotAlias.Contains(T(b - 1).Kw) AndAlso (T(b - 2).Is_(")") OrElse T(b - 2).K <> "o") AndAlso T(b - 2).Kw <> "END" Then
                b -= 1
            ElseIf b - a >= 2 AndAlso T(b - 1).K = "n" AndAlso T(b - 2).Kw = "END" Then
                b -= 1
            End If
            Dim eqAlias = b - a >= 3 AndAlso T(a).K = "n" AndAlso T(a + 1).Is_("=")
            If eqAlias Then a += 2
            Anon(pos) = Not eqAlias AndAlso b = b0 AndAlso Not (b - a = 1 AndAlso T(a).K = "n")
            r(pos) = Infer(a, b)
        Next
        Return r
    End Function

    Function Infer(a As Integer, b As Integer) As SqlT
        Dim n = b - a
        If n <= 0 Then Return Nothing
        Dim x = T(a)
        If n = 1 Then
            Select Case x.K
                Case "n" : Return If(x.Kw = "NULL", Nothing, ColType(x.Last))
                Case "d" : Return If(x.T.Contains("."), SqlT.Parse("DECIMAL(" & Math.Max(x.T.Replace(".", "").Length, 1) & "," & (x.T.Length - x.T.IndexOf("."c) - 1) & ")"), SqlT.Parse("INT"))
                Case "s" : Return SqlT.Parse("VARCHAR(" & Math.Max(1, x.T.Length) & ")")
                Case "v"
                    Select Case x.T.ToUpperInvariant()
                        Case "@@IDENTITY" : Return SqlT.Parse("NUMERIC(38,0)")
                        Case "@@ROWCOUNT", "@@TRANCOUNT", "@@SPID", "@@ERROR" : Return SqlT.Parse("INT")
                    End Select
                    Return VarType(x.T)
            End Select
            Return Nothing
        End If
        If x.Is_("-") Then Return Infer(a + 1, b)
        If x.Is_("(") AndAlso Match(T, a) = b - 1 Then
            If Kw(a + 1) = "SELECT" Then
                Dim j = a + 2
                If Kw(j) = "DISTINCT" Then j += 1
                If Kw(j) = "TOP" Then j += If(T(j + 1).Is_("("), 4, 2)
                Dim e = j, d = 0
                While e < b - 1
                    If T(e).Is_("(") Then d += 1
                    If T(e).Is_(")") Then d -= 1
                    If d = 0 AndAlso (T(e).Is_(",") OrElse Kw(e) = "FROM") Then Exit While
                    e += 1
                End While
                Return Infer(j, e)
            End If
            Return Infer(a + 1, b - 1)
        End If
        Dim k = x.Kw
        If x.K = "n" AndAlso T(a + 1).Is_("(") AndAlso Match(T, a + 1) = b - 1 Then
            Dim args = Split(T, a + 2, b - 1)
            Select Case k
                Case "CAST", "TRY_CAST"
                    Dim asI = -1, d = 0
                    For j = a + 2 To b - 2
                        If T(j).Is_("(") Then d += 1
                        If T(j).Is_(")") Then d -= 1
                        If d = 0 AndAlso Kw(j) = "AS" Then asI = j
                    Next
                    If asI < 0 Then Return Nothing
                    Dim ty = SqlT.Parse(String.Join("", T.Skip(asI + 1).Take(b - 2 - asI).Select(Function(y) If(y.K = "n", y.Last, y.T))))
                    If ty IsNot Nothing AndAlso ty.Kind = "STR" AndAlso Not T.Skip(asI + 1).Take(b - 2 - asI).Any(Function(y) y.Is_("(")) Then ty.Len = 30
                    Return ty
                Case "CONVERT", "TRY_CONVERT"
                    Return SqlT.Parse(String.Join("", T.Skip(args(0)(0)).Take(args(0)(1) - args(0)(0)).Select(Function(y) If(y.K = "n", y.Last, y.T))))
                Case "COUNT" : Return SqlT.Parse("INT")
                Case "COUNT_BIG" : Return SqlT.Parse("BIGINT")
                Case "SUM", "AVG"
                    Dim it = Infer(args(0)(0), args(0)(1))
                    ' AVG over a decimal keeps the argument's scale here, while SQL Server gives
                    ' AVG a scale of at least 6. SUM's DECIMAL(38, s) matches SQL Server.
                    If it IsNot Nothing AndAlso it.Kind = "DEC" Then it = SqlT.Parse("DECIMAL(38," & it.S & ")")
                    If it IsNot Nothing AndAlso (it.Kind = "I1" OrElse it.Kind = "I2" OrElse it.Kind = "BIT") Then it = SqlT.Parse("INT")
                    Return it
                Case "MIN", "MAX", "ABS", "ROUND", "FLOOR", "CEILING"
                    Return Infer(args(0)(0), args(0)(1))
                Case "ISNULL", "COALESCE", "IFNULL", "NULLIF"
                    Dim it = Infer(args(0)(0), args(0)(1))
                    If it Is Nothing AndAlso args.Count > 1 Then it = Infer(args(1)(0), args(1)(1))
                    Return it
                Case "IIF"
                    Return If(args.Count > 1, Infer(args(1)(0), args(1)(1)), Nothing)
                Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return SqlT.Parse("NUMERIC(38,0)")
                Case "GETDATE", "SYSDATETIME", "DATEADD" : Return SqlT.Parse("DATETIME")
                Case "LEN", "CHARINDEX", "DATEDIFF", "DATEPART", "YEAR", "MONTH", "DAY", "DATALENGTH" : Return SqlT.Parse("INT")
                ' These functions are typed NVARCHAR(4000) here, whatever their argument. SQL
                ' Server derives the type from the argument, so UPPER of a VARCHAR(10) column is
                ' VARCHAR(10) there, and NEWID is a uniqueidentifier there, not text.
                Case "UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM", "SUBSTRING", "LEFT", "RIGHT", "REPLACE", "STR", "NEWID" : Return SqlT.Parse("NVARCHAR(4000)")
            End Select
            Return Nothing
        End If
        If k = "CASE" Then
            Dim d = 0
            For j = a + 1 To b - 1
                If T(j).Is_("(") Then d += 1
                If T(j).Is_(")") Then d -= 1
                If d = 0 AndAlso Kw(j) = "THEN" Then
                    Dim e = j + 1, dd = 0
                    While e < b
                        If T(e).Is_("(") Then dd += 1
                        If T(e).Is_(")") Then dd -= 1
                        If dd = 0 AndAlso (Kw(e) = "WHEN" OrElse Kw(e) = "ELSE" OrElse Kw(e) = "END") Then Exit While
                        e += 1
                    End While
                    Dim it = Infer(j + 1, e)
                    If it IsNot Nothing Then Return it
                End If
            Next
            Return Nothing
        End If
        ' string concatenation
        For j = a To b - 1
            If T(j).Is_("+") AndAlso (Stringy(j - 1) OrElse Stringy(j + 1)) Then Return SqlT.Parse("NVARCHAR(4000)")
        Next
        Return Nothing
    End Function

    ''' <summary>CREATE TABLE in SQL Server's dialect → SQLite, keeping the SQL Server type as the declared type.</summary>
    Public Function CreateTable(a As Integer, b As Integer) As String
        Dim r = Resolve(T(a + 2))
        Tables.Add(r)
        Dim o = a + 3
        While o < b AndAlso Not T(o).Is_("(") : o += 1 : End While
        Dim m = Match(T, o)
        Dim defs As New List(Of String), pk As List(Of String) = Nothing, uniq As New List(Of List(Of String)), identCol As String = Nothing
        For Each part In Split(T, o + 1, m)
            Dim i = part(0), e = part(1)
            If Kw(i) = "CONSTRAINT" Then i += 2
            If Kw(i) = "PRIMARY" OrElse Kw(i) = "UNIQUE" Then
                Dim isPk = Kw(i) = "PRIMARY"
                Dim p = i
                While p < e AndAlso Not T(p).Is_("(") : p += 1 : End While
                If p >= e Then Continue For
                Dim pm = Match(T, p)
                Dim cols = Split(T, p + 1, pm).Select(Function(q) T(q(0)).Last).ToList()
                If isPk Then pk = cols Else uniq.Add(cols)
                Continue For
            End If
            ' FOREIGN KEY, CHECK and INDEX table constraints are dropped here, and the
            ' column-level CHECK and REFERENCES clauses below are skipped. None of them is
            ' enforced as SQL Server would enforce it.
            If Kw(i) = "FOREIGN" OrElse Kw(i) = "CHECK" OrElse Kw(i) = "INDEX" Then Continue For
            Dim col = T(i).Last
            Dim ty = T(i + 1).Last.ToUpperInvariant()
            Dim j = i + 2
            If j < e AndAlso T(j).Is_("(") Then
                Dim tm = Match(T, j)
                ty &= "(" & String.Join(",", T.Skip(j + 1).Take(tm - j - 1).Where(Function(y) Not y.Is_(",")).Select(Function(y) If(y.K = "n", y.Last.ToUpperInvariant(), y.T))) & ")"
                j = tm + 1
            End If
            ty = ty.Replace("(MAX)", "(-1)")
            Dim st = SqlT.Parse(ty)
            Dim notNull = False, ident = False, dflt As String = Nothing, colPk = False
            While j < e
                Dim kk = Kw(j)
                If kk = "IDENTITY" Then
                    ident = True
                    If j + 1 < e AndAlso T(j + 1).Is_("(") Then j = Match(T, j + 1)
                ElseIf kk = "NOT" Then
                    notNull = True : j += 1
                ElseIf kk = "DEFAULT" Then
                    Dim q = j + 1
                    ' the value, without wrapping parentheses: ((0)), ('')
                    Dim ea = q, eb = q + 1
                    If T(q).Is_("(") Then eb = Match(T, q) + 1 Else If T(q).Is_("-") Then eb = q + 2 Else If q + 1 < e AndAlso T(q + 1).Is_("(") Then eb = Match(T, q + 1) + 1
                    Dim la = ea, lb = eb
                    While lb - la >= 3 AndAlso T(la).Is_("(") AndAlso Match(T, la) = lb - 1 : la += 1 : lb -= 1 : End While
                    Dim v As Object = Nothing
                    If lb - la >= 2 AndAlso T(la).K = "n" AndAlso (T(la).Kw = "GETDATE" OrElse T(la).Kw = "SYSDATETIME" OrElse T(la).Kw = "GETUTCDATE") Then
                        ' A GETUTCDATE default gets local time here, unlike SQL Server, where
                        ' GETUTCDATE gives UTC.
                        dflt = "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
                    ElseIf lb - la >= 2 AndAlso T(la).Kw = "NEWID" Then
                        dflt = "(upper(hex(randomblob(16))))"
                    ElseIf Single_(la, lb, v) Then
                        If v Is DBNull.Value Then
                            dflt = "NULL"
                        Else
                            If st IsNot Nothing Then v = st.Store(v)
                            dflt = If(TypeOf v Is String, Lit(CStr(v)), Convert.ToString(v, SqlT.Inv))
                        End If
                    End If
                    j = eb - 1
                ElseIf kk = "PRIMARY" Then
                    colPk = True
                ElseIf kk = "UNIQUE" Then
                    uniq.Add(New List(Of String) From {col})
                ElseIf kk = "COLLATE" OrElse kk = "CONSTRAINT" Then
                    j += 1
                ElseIf kk = "CHECK" OrElse kk = "REFERENCES" Then
                    While j + 1 < e AndAlso Not T(j + 1).Is_("(") : j += 1 : End While
                    If j + 1 < e Then j = Match(T, j + 1)
                End If
                j += 1
            End While
            Dim s As String
            If ident Then
                identCol = col
                ' An IDENTITY column becomes the SQLite integer row key here: its seed and
                ' increment are skipped and it is always the primary key. SQL Server honours seed
                ' and increment and does not make an identity column a key by itself.
                s = """" & col & """ INTEGER PRIMARY KEY AUTOINCREMENT"
            Else
                s = """" & col & """ " & ty & If(st IsNot Nothing AndAlso st.Kind = "STR", " COLLATE TR", "") & If(notNull, " NOT NULL", "") & If(dflt IsNot Nothing, " DEFAULT " & dflt, "")
                If colPk Then pk = New List(Of String) From {col}
            End If
            defs.Add(s)
        Next
        If pk IsNot Nothing Then
            If identCol Is Nothing Then
                defs.Add("PRIMARY KEY(" & String.Join(",", pk.Select(Function(c) """" & c & """")) & ")")
            ElseIf Not (pk.Count = 1 AndAlso pk(0).Equals(identCol, StringComparison.OrdinalIgnoreCase)) Then
                uniq.Add(pk)
            End If
        End If
        For Each u In uniq
            defs.Add("UNIQUE(" & String.Join(",", u.Select(Function(c) """" & c & """")) & ")")
        Next
        Return "CREATE TABLE " & Store.Q(r(0)) & ".""" & r(1) & """ (" & String.Join(", ", defs) & ")"
    End Function
End Class
