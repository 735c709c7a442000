' Stand-in for SQL Server: one client session — runs T-SQL batches (statements, DECLARE/SET, IF/BEGIN/END, USE, transactions).
Imports Mono.Data.Sqlite

Public Class Var
    Public T As SqlT, V As Object = DBNull.Value
End Class

Public Class Session
    Public Db, LoginDb As String, Spid As Integer, PacketSize As Integer = 4096, AskedSize As Integer = 4096
    Public Vars As New Dictionary(Of String, Var)(StringComparer.OrdinalIgnoreCase)
    Public Pars As Dictionary(Of String, Object)
    Public LastIdentity As Object = DBNull.Value, RowCount As Long, TranCount As Integer, Suspended As Boolean
    Shared TxIds As Long = 1
    Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") = "1"
    Dim TxId As Long
    Shared ReadOnly StartKw As New HashSet(Of String) From {"SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "IF", "BEGIN", "END", "ELSE", "USE", "CREATE", "DROP", "ALTER", "TRUNCATE", "EXEC", "EXECUTE", "PRINT", "COMMIT", "ROLLBACK", "WHILE", "RETURN", "MERGE", "SAVE", "GO"}

    Public Sub Reset(w As Tds.Writer, Optional keepTx As Boolean = False)
        If TranCount > 0 AndAlso Not keepTx Then Store.EndTx(Me, False)
        Db = LoginDb : Vars.Clear() : LastIdentity = DBNull.Value
    End Sub

    Public Sub TxBegin(w As Tds.Writer)
        Dim nested = TranCount > 0
        Store.BeginTx(Me)
        If Not nested Then TxId = Threading.Interlocked.Increment(TxIds) : w.EnvTx(8, TxId)
    End Sub

    Public Sub TxEnd(w As Tds.Writer, commit As Boolean)
        If TranCount = 0 Then
            ' A ROLLBACK with no open transaction is accepted here without an error, while SQL
            ' Server raises error 3903 for it.
            If commit Then Throw New SqlErr(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            w.EnvTx(10, TxId) : Return
        End If
        Dim closes = Not commit OrElse TranCount <= 1
        Store.EndTx(Me, commit)
        If closes Then w.EnvTx(If(commit, 9, 10), TxId)
    End Sub

    ''' <summary>Runs a batch; writes result sets, DONE tokens and errors. fin: write the closing DONE.</summary>
    Public Sub Run(sql As String, pars As Dictionary(Of String, Object), w As Tds.Writer, fin As Boolean)
        Me.Pars = If(pars, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
        Dim t As List(Of Tok) = Nothing
        Try
            t = Lex(sql)
            Dim i = 0
            ' The first error stops the rest of the batch, while SQL Server goes on with the next
            ' statement after most statement-level errors.
            Seq(t, i, False, w)
        Catch ex As SqlErr
            Fail(w, ex.Number, ex.Message, sql)
        Catch ex As SqliteException
            Fail(w, 0, ex.Message, sql)
        Catch ex As Exception
            Store.Log("internal: " & ex.ToString())
            Fail(w, 50000, ex.Message, sql)
        End Try
        If fin Then w.Done(If(w.Errors > 0, 2, 0), 0, 0)
    End Sub

    Sub Fail(w As Tds.Writer, n As Integer, m As String, sql As String)
        Dim msg = m
        If n = 0 Then
            n = 50000
            Dim x = Text.RegularExpressions.Regex.Match(m, "no such table: (?:\S+\.)?(\S+)")
            If x.Success Then n = 208 : msg = "Invalid object name '" & x.Groups(1).Value & "'."
            x = Text.RegularExpressions.Regex.Match(m, "no such column: (\S+)")
            If x.Success Then n = 207 : msg = "Invalid column name '" & x.Groups(1).Value & "'."
            ' Every SQLite UNIQUE failure is reported as error 2627, the PRIMARY KEY or UNIQUE
            ' constraint error, while SQL Server raises 2601 when the duplicate is caught by a
            ' unique index.
            If m.Contains("UNIQUE constraint failed") Then n = 2627 : msg = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & m & ")"
            x = Text.RegularExpressions.Regex.Match(m, "NOT NULL constraint failed: \S+\.(\S+)")
            If x.Success Then n = 515 : msg = "Cannot insert the value NULL into column '" & x.Groups(1).Value & "'; column does not allow nulls. INSERT fails."
        End If
        Store.Log("ERROR " & n & " " & msg.Replace(vbLf, " ") & " || " & sql.Replace(vbCr, " ").Replace(vbLf, " "))
        w.Err(n, msg)
        w.Done(2 Or 1, 0, 0)
    End Sub

    Sub Seq(t As List(Of Tok), ByRef i As Integer, stopAtEnd As Boolean, w As Tds.Writer)
        While i < t.Count
            If t(i).Is_(";") Then i += 1 : Continue While
            If stopAtEnd AndAlso t(i).Kw = "END" Then i += 1 : Return
            One(t, i, w)
        End While
        If stopAtEnd Then Throw New SqlErr(102, "Incorrect syntax near 'BEGIN': END missing.")
    End Sub

    Function IsTran(t As List(Of Tok), i As Integer) As Boolean
        Return i < t.Count AndAlso (t(i).Kw = "TRAN" OrElse t(i).Kw = "TRANSACTION")
    End Function

    Sub One(t As List(Of Tok), ByRef i As Integer, w As Tds.Writer)
        Dim k = t(i).Kw
        If k = "BEGIN" AndAlso Not IsTran(t, i + 1) Then
            i += 1 : Seq(t, i, True, w) : Return
        End If
        If k = "IF" Then
            Dim e = StmtEnd(t, i)
            Dim c = Eval(t, i + 1, e, True)
            i = e
            Dim yes = c IsNot DBNull.Value AndAlso Convert.ToInt64(c) <> 0
            If yes Then One(t, i, w) Else Skip(t, i)
            If i < t.Count AndAlso t(i).Kw = "ELSE" Then
                i += 1
                If yes Then Skip(t, i) Else One(t, i, w)
            End If
            Return
        End If
        Dim b = StmtEnd(t, i)
        Simple(t, i, b, w)
        i = b
    End Sub

    Sub Skip(t As List(Of Tok), ByRef i As Integer)
        Dim k = t(i).Kw
        If k = "BEGIN" AndAlso Not IsTran(t, i + 1) Then
            Dim d = 0
            While i < t.Count
                Dim x = t(i).Kw
                If x = "BEGIN" OrElse x = "CASE" Then d += 1
                If x = "END" Then d -= 1
                i += 1
                If d = 0 Then Return
            End While
            Return
        End If
        If k = "IF" Then
            i = StmtEnd(t, i) : Skip(t, i)
            If i < t.Count AndAlso t(i).Kw = "ELSE" Then i += 1 : Skip(t, i)
            Return
        End If
        i = StmtEnd(t, i)
    End Sub

    ''' <summary>End of the statement starting at i (T-SQL needs no semicolons: the next statement keyword ends it).</summary>
    Function StmtEnd(t As List(Of Tok), i As Integer) As Integer
        Dim kind = t(i).Kw, d = 0, cases = 0, seenSet = False, seenValues = False, seenSel = False, prev = ""
        For j = i + 1 To t.Count - 1
            Dim x = t(j)
            If x.Is_("(") Then d += 1
            If x.Is_(")") Then d -= 1
            If d = 0 AndAlso x.Is_(";") Then Return j
            Dim k = x.Kw
            If d = 0 AndAlso k <> "" Then
                If k = "CASE" Then
                    cases += 1
                ElseIf k = "END" AndAlso cases > 0 Then
                    cases -= 1
                ElseIf cases = 0 AndAlso StartKw.Contains(k) Then
                    Dim cont = False
                    If k = "SELECT" AndAlso (prev = "UNION" OrElse prev = "ALL" OrElse prev = "EXCEPT" OrElse prev = "INTERSECT" OrElse (kind = "INSERT" AndAlso Not seenValues AndAlso Not seenSel)) Then cont = True
                    If k = "SELECT" Then seenSel = True
                    If k = "SET" AndAlso kind = "UPDATE" AndAlso Not seenSet Then seenSet = True : cont = True
                    If k = "BEGIN" AndAlso kind = "BEGIN" Then cont = True
                    If (k = "TRAN" OrElse k = "TRANSACTION") Then cont = True
                    If Not cont Then Return j
                End If
                If k = "VALUES" Then seenValues = True
            End If
            prev = k
        Next
        Return t.Count
    End Function

    ''' <summary>Evaluates an expression (or a condition) by asking SQLite.</summary>
    Function Eval(t As List(Of Tok), a As Integer, b As Integer, cond As Boolean) As Object
        Dim tr As New Translator(Me, t)
        tr.Prescan(a, b)
        Dim e = tr.Range(a, b)
        Dim sql = If(cond, "SELECT CASE WHEN " & e & " THEN 1 ELSE 0 END", "SELECT " & e)
        Using c = Store.Cn.CreateCommand()
            c.CommandText = sql
            For Each v In tr.Binds
                c.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Fn.LastError = Nothing
            Dim r = c.ExecuteScalar()
            If Fn.LastError IsNot Nothing Then Throw Fn.LastError
            Return If(r, DBNull.Value)
        End Using
    End Function

    Sub Simple(t As List(Of Tok), a As Integer, b As Integer, w As Tds.Writer)
        Dim k = t(a).Kw
        Select Case k
            Case "SELECT", "INSERT", "UPDATE", "DELETE", "WITH"
                If k = "SELECT" AndAlso a + 2 < b AndAlso t(a + 1).K = "v" AndAlso t(a + 2).Is_("=") Then
                    Dim v = GetVar(t(a + 1).T)
                    v.V = v.T.Store(Eval(t, a + 3, b, False)) : Return
                End If
                Dml(t, a, b, w)
            Case "DECLARE"
                For Each r In Split(t, a + 1, b)
                    Dim j = r(0)
                    Dim nm = t(j).T
                    j += 1
                    If j < r(1) AndAlso t(j).Kw = "AS" Then j += 1
                    Dim ts = t(j).Last
                    j += 1
                    If j < r(1) AndAlso t(j).Is_("(") Then
                        Dim m = Match(t, j)
                        ts &= "(" & String.Join(",", t.Skip(j + 1).Take(m - j - 1).Where(Function(x) Not x.Is_(",")).Select(Function(x) x.ToString())) & ")"
                        j = m + 1
                    End If
                    ' An unknown type name falls back to NVARCHAR(MAX) here, while SQL Server
                    ' rejects a type it cannot find.
                    Dim v As New Var With {.T = If(SqlT.Parse(ts), SqlT.Parse("NVARCHAR(MAX)"))}
                    Vars(nm) = v
                    If j < r(1) AndAlso t(j).Is_("=") Then v.V = Assign(v.T, Eval(t, j + 1, r(1), False))
                Next
            Case "SET"
                ' SET options such as SET NOCOUNT ON are accepted and ignored, so row counts are
                ' still sent, while SQL Server applies them.
                If a + 1 < b AndAlso t(a + 1).K = "v" Then
                    Dim v = GetVar(t(a + 1).T)
                    If a + 2 >= b OrElse Not t(a + 2).Is_("=") Then Throw New SqlErr(102, "Incorrect syntax near '" & t(a + 1).T & "'.")
                    v.V = Assign(v.T, Eval(t, a + 3, b, False))
                End If
            Case "USE"
                Dim nm = Store.DbName(t(a + 1).Last)
                Store.EnsureDb(nm)
                Dim old = Db
                Db = nm
                w.EnvDb(nm, old)
            Case "BEGIN"
                TxBegin(w)
            Case "COMMIT", "ROLLBACK"
                TxEnd(w, k = "COMMIT")
            Case "CREATE"
                If a + 1 < b AndAlso t(a + 1).Kw = "TABLE" Then
                    Dim tr As New Translator(Me, t)
                    Dim sql = tr.CreateTable(a, b)
                    Store.Exec(sql)
                    Store.LoadCat(tr.Tables(0)(0))
                    w.Done(1, &HC6, 0)
                Else
                    ' CREATE of anything but a table, such as a view, index or procedure, is only
                    ' logged and creates nothing, while SQL Server creates the object.
                    Store.Log("ignored: " & String.Join(" ", t.Skip(a).Take(b - a)))
                End If
            Case "DROP", "TRUNCATE"
                Dim tr As New Translator(Me, t)
                Dim sql = tr.Statement(a, b)
                If k = "TRUNCATE" Then sql = "DELETE FROM " & sql.Substring(sql.IndexOf("TABLE", StringComparison.OrdinalIgnoreCase) + 5)
                Store.Exec(sql)
                If k = "DROP" AndAlso tr.Tables.Count > 0 Then Store.LoadCat(tr.Tables(0)(0))
                w.Done(1, 0, 0)
            ' Statements with no case above, among them WHILE, EXEC, PRINT, MERGE, ALTER, RETURN
            ' and SAVE TRANSACTION, fail here with error 2812, while SQL Server runs them.
            Case Else
                Throw New SqlErr(2812, "The SQL Server stand-in does not run '" & k & "' statements.")
        End Select
    End Sub

    Function Assign(tp As SqlT, v As Object) As Object
        If tp.Kind = "STR" Then
            If v Is DBNull.Value Then Return v
            Dim s = CStr(New SqlT With {.Kind = "STR"}.Store(v))
            Return If(tp.Len > 0 AndAlso s.Length > tp.Len, s.Substring(0, tp.Len), s)
        End If
        Return tp.Store(v)
    End Function

    Function GetVar(n As String) As Var
        Dim v As Var = Nothing
        If Vars.TryGetValue(n, v) Then Return v
        Throw New SqlErr(137, "Must declare the scalar variable """ & n & """.")
    End Function

    ''' <summary>Runs SELECT / INSERT / UPDATE / DELETE through SQLite as one atomic step.</summary>
    Sub Dml(t As List(Of Tok), a As Integer, b As Integer, w As Tds.Writer)
        Dim tr As New Translator(Me, t)
        Dim sql = tr.Statement(a, b)
        If Trace Then Store.Log("sqlite: " & sql & " | " & String.Join(", ", tr.Binds.Select(Function(x) If(x Is DBNull.Value, "NULL", x.ToString()))))
        Dim k = t(a).Kw
        Dim isSel = k = "SELECT" OrElse k = "WITH"
        If Not isSel AndAlso TranCount > 0 AndAlso Store.TxOwner IsNot Me Then Store.Acquire(Me)
        Store.Exec("SAVEPOINT st")
        Try
            Fn.LastError = Nothing
            Using c = Store.Cn.CreateCommand()
                c.CommandText = sql
                For Each v In tr.Binds
                    c.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                If isSel Then
                    Dim names As New List(Of String), types As New List(Of SqlT), rows As New List(Of Object())
                    Using r = c.ExecuteReader()
                        Dim n = r.FieldCount
                        Dim hints = tr.Hints(n)
                        For i = 0 To n - 1
                            names.Add(If(tr.Anon(i), "", r.GetName(i)))
                            Dim ht = hints(i)
                            If ht Is Nothing Then ht = SqlT.Parse(r.GetDataTypeName(i))
                            types.Add(If(ht Is Nothing, Nothing, ht.Copy()))
                        Next
                        While r.Read()
                            Dim row(n - 1) As Object
                            For i = 0 To n - 1
                                Try
                                    row(i) = r.GetValue(i)
                                Catch ex As Exception
                                    row(i) = DBNull.Value
                                End Try
                            Next
                            rows.Add(row)
                        End While
                    End Using
                    If Fn.LastError IsNot Nothing Then Throw Fn.LastError
                    For i = 0 To names.Count - 1
                        If types(i) Is Nothing Then types(i) = FromValues(rows, i)
                        For Each row In rows
                            row(i) = types(i).Out(row(i))
                        Next
                    Next
                    w.Result(names, types, rows)
                    RowCount = rows.Count
                    Store.Exec("RELEASE st")
                    w.Done(&H11, &HC1, rows.Count)
                Else
                    Dim n = c.ExecuteNonQuery()
                    If Store.TxOwner Is Me Then Store.TxDirty = True
                    If Fn.LastError IsNot Nothing Then Throw Fn.LastError
                    If k = "INSERT" AndAlso n > 0 AndAlso tr.Tables.Count > 0 Then
                        Dim cols = Store.Cols(tr.Tables(0)(0), tr.Tables(0)(1))
                        If cols IsNot Nothing AndAlso cols.Any(Function(x) x.T.Ident) Then Using q = Store.Cn.CreateCommand() : q.CommandText = "SELECT last_insert_rowid()" : LastIdentity = q.ExecuteScalar() : End Using
                    End If
                    Store.Exec("RELEASE st")
                    If Store.TxOwner IsNot Nothing AndAlso Store.TxOwner IsNot Me Then Store.Replay.Add(New KeyValuePair(Of String, Object())(sql, tr.Binds.ToArray()))
                    RowCount = n
                    w.Done(&H11, If(k = "INSERT", &HC3, If(k = "DELETE", &HC4, &HC5)), n)
                End If
            End Using
        Catch
            Store.Exec("ROLLBACK TO st")
            Store.Exec("RELEASE st")
            Throw
        End Try
    End Sub

    Shared Function FromValues(rows As List(Of Object()), i As Integer) As SqlT
        Dim kind = ""
        For Each r In rows
            Dim v = r(i)
            If v Is DBNull.Value Then Continue For
            Dim k = If(TypeOf v Is Long, If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "BIGINT", "INT"), If(TypeOf v Is Double, "FLOAT", If(TypeOf v Is Byte(), "VARBINARY(MAX)", If(TypeOf v Is Decimal, "DECIMAL(38,10)", If(TypeOf v Is Boolean, "BIT", If(TypeOf v Is DateTime, "DATETIME", "NVARCHAR(MAX)"))))))
            If kind = "" OrElse kind = "INT" Then
                kind = k
            ElseIf kind <> k AndAlso Not (kind = "BIGINT" AndAlso k = "INT") AndAlso Not (kind = "FLOAT" AndAlso (k = "INT" OrElse k = "BIGINT")) Then
                kind = "NVARCHAR(MAX)"
            End If
        Next
        Return SqlT.Parse(If(kind = "", "INT", kind))
    End Function
End Class
