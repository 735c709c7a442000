' Stand-in for SQL Server: the databases, kept as SQLite files (one per database name) on one shared connection.
Imports System.IO
Imports Mono.Data.Sqlite

Public Class ColInfo
    Public Name As String, T As SqlT
End Class

Public Module Store
    Public ReadOnly Lck As New Object
    Public Cn As SqliteConnection
    Public DataDir, MasterName, SchemaDir As String
    ''' <summary>Catalog: database → table → columns (SQL Server types read back from the declared types).</summary>
    Public ReadOnly Cat As New Dictionary(Of String, Dictionary(Of String, List(Of ColInfo)))(StringComparer.OrdinalIgnoreCase)
    ''' <summary>The session whose transaction is open on the shared connection, and the other sessions' writes made meanwhile.</summary>
    Public TxOwner As Session, TxDirty As Boolean
    Public ReadOnly Replay As New List(Of KeyValuePair(Of String, Object()))
    Public LogW As TextWriter = Console.Out

    Public Sub Log(m As String)
        SyncLock LogW
            LogW.WriteLine(DateTime.Now.ToString("HH:mm:ss ") & m) : LogW.Flush()
        End SyncLock
    End Sub

    Public Sub Open()
        For Each t In GetType(Store).Assembly.GetTypes()
            If t.IsSubclassOf(GetType(SqliteFunction)) AndAlso Not t.IsAbstract Then SqliteFunction.RegisterFunction(t)
        Next
        ' All sessions share this one connection and its one transaction, so a SELECT sees other
        ' sessions' uncommitted writes, unlike SQL Server's default READ COMMITTED isolation.
        Cn = New SqliteConnection("Data Source=:memory:")
        Cn.Open()
    End Sub

    Public Function Exec(sql As String, ParamArray p As Object()) As Integer
        Using c = Cn.CreateCommand()
            c.CommandText = sql
            For Each v In p
                c.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Public Function Q(db As String) As String
        Return """" & db.Replace("""", """""") & """"
    End Function

    ''' <summary>SQL Server's own master database is served by the program's master database.</summary>
    Public Function DbName(n As String) As String
        If n Is Nothing OrElse n = "" OrElse n.Equals("master", StringComparison.OrdinalIgnoreCase) Then Return MasterName
        Return n
    End Function

    Public Function Known(db As String) As Boolean
        Return Cat.ContainsKey(db)
    End Function

    ''' <summary>Attaches a database, creating it from src/Database on first use.</summary>
    Public Sub EnsureDb(db As String)
        If Known(db) Then Return
        If db.Trim() = "" OrElse db.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Throw New SqlErr(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
        ' SQL Server can switch to another database inside a transaction, but this stub refuses to
        ' open a new one while the shared transaction is open.
        If TxOwner IsNot Nothing Then Throw New SqlErr(911, "Database '" & db & "' cannot be opened while a transaction is open.")
        ' A database name with no file yet is created here and given the schema, while SQL Server
        ' fails a USE of an unknown database with error 911.
        Dim f = Path.Combine(DataDir, db.ToUpperInvariant() & ".db")
        Dim fresh = Not File.Exists(f)
        Exec("ATTACH DATABASE ? AS " & Q(db), f)
        Exec("PRAGMA " & Q(db) & ".synchronous=OFF")
        Cat(db) = New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)
        If fresh Then Log("creating database " & db & " in " & f) Else LoadCat(db)
        ' a new file gets the whole schema; an existing one gets the tables added to the schema since
        Dim isMaster = String.Equals(db, MasterName, StringComparison.OrdinalIgnoreCase)
        Dim files As New List(Of String)
        If SchemaDir IsNot Nothing AndAlso Directory.Exists(SchemaDir) Then files.AddRange(Directory.GetFiles(SchemaDir, If(isMaster, "Master*.sql", "Sirket*.sql")))
        files.Sort(StringComparer.Ordinal)
        Dim boot As New Session With {.Db = db, .LoginDb = db}
        For Each s In files
            For Each part In Text.RegularExpressions.Regex.Split(File.ReadAllText(s), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                If part.Trim() = "" Then Continue For
                If Not fresh Then
                    Dim m = Text.RegularExpressions.Regex.Match(part, "^\s*(?:--[^\n]*\n\s*)*CREATE\s+TABLE\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?", Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If Not m.Success OrElse Cols(db, m.Groups(1).Value) IsNot Nothing Then Continue For
                    Log("adding table " & m.Groups(1).Value & " to " & db)
                End If
                Try
                    Dim o As New Tds.Writer(4096)
                    boot.Run(part, Nothing, o, False)
                    If o.Errors > 0 Then Log("schema " & Path.GetFileName(s) & ": " & o.LastError)
                Catch ex As Exception
                    Log("schema " & Path.GetFileName(s) & ": " & ex.Message)
                End Try
            Next
        Next
        LoadCat(db)
    End Sub

    Public Sub LoadCat(db As String)
        Dim d As New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)
        Dim names As New List(Of String)
        Using c = Cn.CreateCommand()
            c.CommandText = "SELECT name FROM " & Q(db) & ".sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite%'"
            Using r = c.ExecuteReader()
                While r.Read() : names.Add(r.GetString(0)) : End While
            End Using
            For Each n In names
                Dim l As New List(Of ColInfo)
                c.CommandText = "PRAGMA " & Q(db) & ".table_info(" & Q(n) & ")"
                Using r = c.ExecuteReader()
                    While r.Read()
                        Dim ci As New ColInfo With {.Name = r.GetString(1), .T = SqlT.Parse(Convert.ToString(r.GetValue(2)))}
                        If ci.T Is Nothing Then ci.T = SqlT.Parse("NVARCHAR(MAX)")
                        ci.T.Ident = Convert.ToString(r.GetValue(2)).ToUpperInvariant() = "INTEGER" AndAlso Convert.ToInt64(r.GetValue(5)) = 1
                        l.Add(ci)
                    End While
                End Using
                d(n) = l
            Next
        End Using
        Cat(db) = d
    End Sub

    Public Function Cols(db As String, table As String) As List(Of ColInfo)
        Dim d As Dictionary(Of String, List(Of ColInfo)) = Nothing
        Dim l As List(Of ColInfo) = Nothing
        If db IsNot Nothing AndAlso Cat.TryGetValue(db, d) AndAlso d.TryGetValue(table, l) Then Return l
        Return Nothing
    End Function

    ''' <summary>Gives s the transaction of the shared connection. A transaction that has written nothing holds
    ''' no locks on SQL Server, so it steps aside; one that has written is waited for (as a lock would be).</summary>
    Public Sub Acquire(s As Session)
        If TxOwner Is s Then Return
        Dim until = DateTime.Now.AddSeconds(25)
        While TxOwner IsNot Nothing
            ' A writer takes over here by committing another session's transaction that has
            ' written nothing, which SQL Server would leave open.
            If Not TxDirty Then
                Exec("COMMIT")
                TxOwner.Suspended = True : TxOwner = Nothing : Replay.Clear()
                Exit While
            End If
            Dim left = until - DateTime.Now
            ' Waiting ends with error 1222 after 25 seconds, while SQL Server's default lock
            ' timeout of -1 waits without limit.
            If left.TotalMilliseconds <= 0 Then Throw New SqlErr(1222, "Lock request time out period exceeded.")
            Threading.Monitor.Wait(Lck, left)
        End While
        Exec("BEGIN")
        TxOwner = s : TxDirty = False : s.Suspended = False : Replay.Clear()
    End Sub

    Public Sub BeginTx(s As Session)
        If s.TranCount > 0 Then s.TranCount += 1 : Return
        Acquire(s)
        s.TranCount = 1
    End Sub

    Public Sub EndTx(s As Session, commit As Boolean)
        If s.TranCount = 0 Then
            If Not commit Then Return
            Throw New SqlErr(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        End If
        If commit AndAlso s.TranCount > 1 Then s.TranCount -= 1 : Return
        s.TranCount = 0
        If TxOwner IsNot s Then s.Suspended = False : Return
        TxOwner = Nothing
        Try
            Exec(If(commit, "COMMIT", "ROLLBACK"))
            If Not commit Then
                For Each w In Replay
                    Try
                        Exec(w.Key, w.Value)
                    Catch ex As Exception
                        Log("replay failed: " & ex.Message & " | " & w.Key)
                    End Try
                Next
            End If
        Finally
            Replay.Clear()
            Threading.Monitor.PulseAll(Lck)
        End Try
    End Sub
End Module
