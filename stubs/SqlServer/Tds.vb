' Stand-in for SQL Server: the TDS 7.4 protocol as System.Data.SqlClient speaks it (no TLS).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class Tds
    Shared ReadOnly U As Encoding = Encoding.Unicode
    Shared ReadOnly Coll As Byte() = {&H1F, &H4, &HD0, &H0, &H34}

    ''' <summary>Builds a response: a token stream sent as TDS packets.</summary>
    Public Class Writer
        Public B As New MemoryStream, Size As Integer, Errors As Integer, LastError As String, InProc As Boolean
        Public Sub New(size As Integer)
            Me.Size = size
        End Sub
        Public Sub U8(v As Integer)
            B.WriteByte(CByte(v And 255))
        End Sub
        Public Sub U16(v As Integer)
            U8(v) : U8(v >> 8)
        End Sub
        Public Sub U32(v As Long)
            U16(CInt(v And &HFFFF)) : U16(CInt((v >> 16) And &HFFFF))
        End Sub
        Public Sub U64(v As Long)
            Bytes(BitConverter.GetBytes(v))
        End Sub
        Public Sub Bytes(x As Byte())
            B.Write(x, 0, x.Length)
        End Sub
        Public Sub BVar(s As String)
            U8(s.Length) : Bytes(U.GetBytes(s))
        End Sub
        Public Sub UsVar(s As String)
            U16(s.Length) : Bytes(U.GetBytes(s))
        End Sub
        Sub Token(t As Integer, body As Action(Of Writer))
            Dim w As New Writer(Size)
            body(w)
            U8(t) : U16(CInt(w.B.Length)) : Bytes(w.B.ToArray())
        End Sub
        Public Sub EnvDb(newDb As String, oldDb As String)
            Token(&HE3, Sub(w)
                            w.U8(1) : w.BVar(newDb) : w.BVar(oldDb)
                        End Sub)
        End Sub
        Public Sub EnvTx(kind As Integer, id As Long)
            Token(&HE3, Sub(w)
                            w.U8(kind)
                            If kind = 8 Then w.U8(8) : w.U64(id) : w.U8(0) Else w.U8(0) : w.U8(8) : w.U64(id)
                        End Sub)
        End Sub
        Public Sub Done(status As Integer, cmd As Integer, rows As Long)
            U8(If(InProc, &HFF, &HFD)) : U16(status) : U16(cmd) : U64(rows)
        End Sub
        Public Sub Err(num As Integer, msg As String)
            Errors += 1 : LastError = msg
            Token(&HAA, Sub(w)
                            ' Every error token here carries state 1, severity 16 and line number
                            ' 1, whatever the error. SQL Server sends each error's own state and
                            ' severity, and the line of the statement that failed.
                            w.U32(num) : w.U8(1) : w.U8(16) : w.UsVar(msg) : w.BVar("SQLSTANDIN") : w.BVar("") : w.U32(1)
                        End Sub)
        End Sub
        ''' <summary>COLMETADATA and ROWs of one result set.</summary>
        Public Sub Result(names As List(Of String), types As List(Of SqlT), rows As List(Of Object()))
            U8(&H81) : U16(names.Count)
            For i = 0 To names.Count - 1
                Dim t = types(i)
                U32(0) : U16(&H9)
                Select Case t.Kind
                    Case "I1" : U8(&H26) : U8(1)
                    Case "I2" : U8(&H26) : U8(2)
                    Case "I4" : U8(&H26) : U8(4)
                    Case "I8" : U8(&H26) : U8(8)
                    Case "BIT" : U8(&H68) : U8(1)
                    Case "DEC" : U8(&H6C) : U8(17) : U8(Math.Max(1, Math.Min(38, t.P))) : U8(Math.Min(t.S, 38))
                    Case "F4" : U8(&H6D) : U8(4)
                    Case "F8" : U8(&H6D) : U8(8)
                    ' DATE columns are described here as 8-byte DATETIME, so a client reads them
                    ' with a time part. SQL Server describes a date column with its own 3-byte
                    ' date type.
                    Case "DT", "DATE" : U8(&H6F) : U8(8)
                    Case "GUID" : U8(&H24) : U8(16)
                    Case "BIN" : U8(&HA5) : U16(&HFFFF)
                    Case Else
                        U8(&HE7)
                        Dim big = t.Len < 0 OrElse t.Len > 4000
                        If Not big Then
                            For Each r In rows
                                If TypeOf r(i) Is String AndAlso CStr(r(i)).Length > 4000 Then big = True
                            Next
                        End If
                        ' Every character column is described here as NVARCHAR(4000) or
                        ' NVARCHAR(MAX), whatever length or non-Unicode type it was declared with.
                        ' SQL Server sends the declared type and length, so a client reading the
                        ' schema sees other sizes here.
                        t.Len = If(big, -1, 4000)
                        U16(If(big, &HFFFF, 8000)) : Bytes(Coll)
                End Select
                BVar(names(i))
            Next
            For Each r In rows
                U8(&HD1)
                For i = 0 To names.Count - 1
                    Value(types(i), r(i))
                Next
            Next
        End Sub
        Sub Value(t As SqlT, v As Object)
            Dim nul = v Is Nothing OrElse v Is DBNull.Value
            Select Case t.Kind
                Case "I1", "I2", "I4", "I8", "BIT", "F4", "F8", "DT", "DATE", "GUID", "DEC"
                    If nul Then U8(0) : Return
            End Select
            Select Case t.Kind
                Case "I1" : U8(1) : U8(CInt(v))
                Case "I2" : U8(2) : U16(CInt(v))
                Case "I4" : U8(4) : U32(CInt(v))
                Case "I8" : U8(8) : U64(CLng(v))
                Case "BIT" : U8(1) : U8(If(CBool(v), 1, 0))
                Case "F4" : U8(4) : Bytes(BitConverter.GetBytes(CSng(v)))
                Case "F8" : U8(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
                Case "GUID" : U8(16) : Bytes(CType(v, Guid).ToByteArray())
                Case "DT", "DATE"
                    Dim d = CDate(v)
                    Dim days = (d.Date - New DateTime(1900, 1, 1)).Days
                    U8(8) : U32(days) : U32(CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                Case "DEC"
                    Dim d = Math.Round(CDec(v), Math.Min(t.S, 28))
                    Dim digits = Math.Abs(d).ToString("F" & t.S, SqlT.Inv).Replace(".", "")
                    Dim bi = Numerics.BigInteger.Parse(digits)
                    Dim mag = bi.ToByteArray()
                    U8(17) : U8(If(d < 0, 0, 1))
                    For k = 0 To 15
                        U8(If(k < mag.Length, mag(k), 0))
                    Next
                Case "BIN"
                    If nul Then U64(-1) : Return
                    Plp(CType(v, Byte()))
                Case Else
                    If nul Then
                        If t.Len < 0 Then U64(-1) Else U16(&HFFFF)
                        Return
                    End If
                    Dim b = U.GetBytes(CStr(v))
                    If t.Len < 0 Then Plp(b) Else U16(b.Length) : Bytes(b)
            End Select
        End Sub
        Sub Plp(b As Byte())
            U64(b.Length)
            If b.Length > 0 Then U32(b.Length) : Bytes(b)
            U32(0)
        End Sub
        Public Sub Send(s As Stream)
            Dim data = B.ToArray(), pos = 0, id = 1
            Do
                Dim n = Math.Min(Size - 8, data.Length - pos)
                Dim last = pos + n >= data.Length
                ' Bytes 4 and 5 of each packet header stay zero here, where SQL Server writes the
                ' session's SPID.
                Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id And 255), 0}
                s.Write(h, 0, 8) : s.Write(data, pos, n)
                pos += n : id += 1
            Loop Until pos >= data.Length
            s.Flush()
        End Sub
    End Class

    ''' <summary>Reads one client message: its type, the status of its first packet and the joined payload.</summary>
    Shared Function ReadMsg(s As Stream, ByRef typ As Integer, ByRef st As Integer) As Byte()
        Dim ms As New MemoryStream, first = True
        Do
            Dim h = ReadN(s, 8)
            If h Is Nothing Then Return Nothing
            Dim ln = (CInt(h(2)) << 8) Or h(3)
            If first Then typ = h(0) : st = h(1) : first = False
            Dim body = ReadN(s, ln - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function
    Shared Function ReadN(s As Stream, n As Integer) As Byte()
        Dim b(n - 1) As Byte, p = 0
        While p < n
            Dim k = s.Read(b, p, n - p)
            If k <= 0 Then Return Nothing
            p += k
        End While
        Return b
    End Function

    Shared SessionIds As Integer = 50

    ''' <summary>Serves one client connection until it closes.</summary>
    Public Shared Sub Serve(client As TcpClient)
        Dim s = client.GetStream()
        Dim ses As New Session
        ses.Spid = Threading.Interlocked.Increment(SessionIds)
        Try
            Do
                Dim typ, st As Integer
                Dim data = ReadMsg(s, typ, st)
                If data Is Nothing Then Exit Do
                Dim w As New Writer(ses.PacketSize)
                SyncLock Store.Lck
                    If (st And &H18) <> 0 Then ses.Reset(w, (st And &H10) <> 0)
                    Try
                        Select Case typ
                            Case &H12 : PreLogin(w)
                            Case &H10 : Login(ses, data, w)
                            Case 1
                                Dim hl = BitConverter.ToInt32(data, 0)
                                ses.Run(U.GetString(data, hl, data.Length - hl), Nothing, w, True)
                            Case 3 : Rpc(ses, data, w)
                            Case 14 : Tm(ses, data, w)
                            Case 6 : w.Done(&H20, 0, 0)
                            Case Else : w.Err(4002, "Unsupported packet type " & typ) : w.Done(2, 0, 0)
                        End Select
                    Catch ex As Exception
                        Store.Log("error: " & ex.ToString())
                        w.Err(50000, ex.Message) : w.Done(2, 0, 0)
                    End Try
                End SyncLock
                w.Send(s)
                If typ = &H10 Then ses.PacketSize = ses.AskedSize
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Store.Log("connection: " & ex.Message)
        Finally
            SyncLock Store.Lck
                Try
                    If ses.TranCount > 0 Then Store.EndTx(ses, False)
                Catch ex As Exception
                    Store.Log("close: " & ex.Message)
                End Try
            End SyncLock
            client.Close()
        End Try
    End Sub

    Shared Sub PreLogin(w As Writer)
        Dim opts = New List(Of Byte()) From {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim off = opts.Count * 5 + 1, body As New List(Of Byte)
        For i = 0 To opts.Count - 1
            Dim o = off + body.Count
            w.U8(i) : w.U8(o >> 8) : w.U8(o And 255) : w.U8(0) : w.U8(opts(i).Length)
            body.AddRange(opts(i))
        Next
        w.U8(&HFF) : w.Bytes(body.ToArray())
    End Sub

    Shared Function Str(d As Byte(), offPos As Integer) As String
        Dim ib = BitConverter.ToUInt16(d, offPos), cch = BitConverter.ToUInt16(d, offPos + 2)
        If cch = 0 Then Return ""
        Return U.GetString(d, ib, cch * 2)
    End Function

    Shared Sub Login(ses As Session, d As Byte(), w As Writer)
        ses.AskedSize = BitConverter.ToInt32(d, 8)
        If ses.AskedSize < 512 OrElse ses.AskedSize > 32767 Then ses.AskedSize = 4096
        Dim db = Store.DbName(Str(d, 68))
        Try
            Store.EnsureDb(db)
        Catch ex As SqlErr
            w.Err(4060, "Cannot open database """ & db & """ requested by the login. The login failed. " & ex.Message) : w.Done(2, 0, 0)
            Return
        End Try
        ses.Db = db : ses.LoginDb = db
        w.EnvDb(db, "master")
        w.Token(&HE3, Sub(x)
                          x.U8(7) : x.U8(5) : x.Bytes(Coll) : x.U8(0)
                      End Sub)
        w.Token(&HE3, Sub(x)
                          x.U8(4) : x.BVar(ses.AskedSize.ToString()) : x.BVar("4096")
                      End Sub)
        w.Token(&HAD, Sub(x)
                          x.U8(1) : x.Bytes(New Byte() {&H74, 0, 0, 4}) : x.BVar("Microsoft SQL Server") : x.Bytes(New Byte() {15, 0, 7, &HD0})
                      End Sub)
        w.Done(0, 0, 0)
    End Sub

    ''' <summary>Transaction-manager request: begin, commit, rollback.</summary>
    Shared Sub Tm(ses As Session, d As Byte(), w As Writer)
        Dim p = BitConverter.ToInt32(d, 0)
        Dim req = BitConverter.ToUInt16(d, p)
        Select Case req
            Case 5
                ses.TxBegin(w)
            Case 7, 8
                ses.TxEnd(w, req = 7)
                Dim nl = d(p + 2)
                Dim flagPos = p + 3 + nl * 2
                If flagPos < d.Length AndAlso (d(flagPos) And 1) <> 0 Then ses.TxBegin(w)
            Case Else
                ' Only begin, commit and rollback are handled here. Other transaction-manager
                ' requests, such as saving a savepoint or enlisting in a distributed transaction,
                ' fail with error 50000, while SQL Server accepts them.
                w.Err(50000, "Unsupported transaction request " & req) : w.Done(2, 0, 0) : Return
        End Select
        w.Done(0, 0, 0)
    End Sub

    ''' <summary>RPC: sp_executesql with its parameters (sp_reset_connection and sp_prepexec-free clients only).</summary>
    Shared Sub Rpc(ses As Session, d As Byte(), w As Writer)
        Dim p = BitConverter.ToInt32(d, 0)
        Dim nameLen = BitConverter.ToUInt16(d, p) : p += 2
        Dim proc As String
        If nameLen = &HFFFF Then
            proc = If(BitConverter.ToUInt16(d, p) = 10, "sp_executesql", "proc" & BitConverter.ToUInt16(d, p)) : p += 2
        Else
            proc = U.GetString(d, p, nameLen * 2) : p += nameLen * 2
        End If
        p += 2
        Dim pars As New List(Of KeyValuePair(Of String, Object))
        While p < d.Length
            If d(p) = &H80 OrElse d(p) = &HFF Then Exit While
            Dim nl = d(p) : p += 1
            Dim nm = U.GetString(d, p, nl * 2) : p += nl * 2
            p += 1
            pars.Add(New KeyValuePair(Of String, Object)(nm, ReadParam(d, p)))
        End While
        w.InProc = True
        ' Only sp_executesql and sp_reset_connection are run here. Any other procedure gets error
        ' 2812, including one sent by number such as the prepare and cursor procedures, whereas
        ' SQL Server runs any stored procedure that exists.
        Select Case proc.ToLowerInvariant().Replace("[", "").Replace("]", "").Replace("sys.", "")
            Case "sp_executesql"
                Dim sql = CStr(pars(0).Value)
                Dim vals As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                For i = 2 To pars.Count - 1
                    vals(pars(i).Key) = pars(i).Value
                Next
                ses.Run(sql, vals, w, False)
            Case "sp_reset_connection"
                ses.Reset(w)
            Case Else
                w.Err(2812, "Could not find stored procedure '" & proc & "'.")
        End Select
        w.InProc = False
        w.U8(&H79) : w.U32(0)
        w.U8(&HFE) : w.U16(If(w.Errors > 0, 2, 0)) : w.U16(&HE0) : w.U64(0)
    End Sub

    Shared Function ReadParam(d As Byte(), ByRef p As Integer) As Object
        Dim t = d(p) : p += 1
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H6A, &H6C
                p += 1
                Dim prec = 0, scale = 0
                If t = &H6A OrElse t = &H6C Then prec = d(p) : scale = d(p + 1) : p += 2
                Dim n = d(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Dim v As Object = Nothing
                Select Case t
                    Case &H26
                        v = If(n = 1, CLng(d(p)), If(n = 2, CLng(BitConverter.ToInt16(d, p)), If(n = 4, CLng(BitConverter.ToInt32(d, p)), BitConverter.ToInt64(d, p))))
                        If n = 4 Then v = CInt(v)
                    Case &H68 : v = d(p) <> 0
                    Case &H6D : v = If(n = 4, CDbl(BitConverter.ToSingle(d, p)), BitConverter.ToDouble(d, p))
                    Case &H6E
                        Dim raw = If(n = 4, CLng(BitConverter.ToInt32(d, p)), (CLng(BitConverter.ToInt32(d, p)) << 32) Or BitConverter.ToUInt32(d, p + 4))
                        v = raw / 10000D
                    Case &H6F
                        If n = 4 Then
                            v = New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, p)).AddMinutes(BitConverter.ToUInt16(d, p + 2))
                        Else
                            v = New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, p + 4) / 0.3))
                        End If
                    Case &H24 : v = New Guid(d.Skip(p).Take(16).ToArray())
                    Case Else
                        Dim mag = d.Skip(p + 1).Take(n - 1).ToList() : mag.Add(0)
                        Dim bi As New Numerics.BigInteger(mag.ToArray())
                        Dim dec = CDec(bi.ToString()) / CDec(Math.Pow(10, scale))
                        v = If(d(p) = 0, -dec, dec)
                End Select
                p += n
                Return v
            Case &H28
                Dim n = d(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Dim days = d(p) Or (CInt(d(p + 1)) << 8) Or (CInt(d(p + 2)) << 16) : p += 3
                Return New DateTime(1, 1, 1).AddDays(days)
            Case &H29, &H2A, &H2B
                Dim sc = d(p) : p += 1
                Dim n = d(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Dim tl = If(t = &H28, 0, If(sc <= 2, 3, If(sc <= 4, 4, 5)))
                Dim ticks As Long = 0
                For k = tl - 1 To 0 Step -1
                    ticks = (ticks << 8) Or d(p + k)
                Next
                ticks *= CLng(Math.Pow(10, 7 - sc))
                Dim r As DateTime = DateTime.MinValue.AddTicks(ticks)
                If t <> &H29 Then
                    Dim days = d(p + tl) Or (CInt(d(p + tl + 1)) << 8) Or (CInt(d(p + tl + 2)) << 16)
                    r = r.AddDays(days)
                End If
                p += n
                Return r
            Case &H30, &H32, &H34, &H38, &H7F, &H3E, &H3B, &H3D
                Dim n = If(t = &H30 OrElse t = &H32, 1, If(t = &H34, 2, If(t = &H38 OrElse t = &H3B, 4, 8)))
                Dim v As Object
                Select Case t
                    Case &H30 : v = CInt(d(p))
                    Case &H32 : v = d(p) <> 0
                    Case &H34 : v = CInt(BitConverter.ToInt16(d, p))
                    Case &H38 : v = BitConverter.ToInt32(d, p)
                    Case &H7F : v = BitConverter.ToInt64(d, p)
                    Case &H3E : v = BitConverter.ToDouble(d, p)
                    Case &H3B : v = CDbl(BitConverter.ToSingle(d, p))
                    Case Else : v = New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, p + 4) / 0.3))
                End Select
                p += n
                Return v
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF
                Dim maxLen = BitConverter.ToUInt16(d, p) : p += 2
                Dim isChar = t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF
                If isChar Then p += 5
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    Dim total = BitConverter.ToInt64(d, p) : p += 8
                    If total = -1 Then Return DBNull.Value
                    Dim ms As New MemoryStream
                    Do
                        Dim cl = BitConverter.ToInt32(d, p) : p += 4
                        If cl = 0 Then Exit Do
                        ms.Write(d, p, cl) : p += cl
                    Loop
                    b = ms.ToArray()
                Else
                    Dim n = BitConverter.ToUInt16(d, p) : p += 2
                    If n = &HFFFF Then Return DBNull.Value
                    b = d.Skip(p).Take(n).ToArray() : p += n
                End If
                If t = &HE7 OrElse t = &HEF Then Return U.GetString(b)
                ' Non-Unicode parameters are decoded here with code page 1254, whatever collation
                ' the client sent, because the five collation bytes are skipped above. SQL Server
                ' decodes them by that collation.
                If isChar Then Return Encoding.GetEncoding(1254).GetString(b)
                Return b
            Case &H22, &H23, &H63
                p += 4
                If t <> &H22 Then p += 5
                Dim n = BitConverter.ToInt32(d, p) : p += 4
                If n = -1 Then Return DBNull.Value
                Dim b = d.Skip(p).Take(n).ToArray() : p += n
                If t = &H63 Then Return U.GetString(b)
                If t = &H23 Then Return Encoding.GetEncoding(1254).GetString(b)
                Return b
        End Select
        Throw New SqlErr(8016, "Unsupported parameter type 0x" & t.ToString("X2"))
    End Function
End Class
