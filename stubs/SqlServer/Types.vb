' Stand-in for SQL Server: SQL Server column types, SQLite functions and the Turkish collation.
Imports System.Globalization
Imports Mono.Data.Sqlite

''' <summary>A SQL Server type: kind I1/I2/I4/I8/BIT/DEC/F4/F8/DT/DATE/STR/BIN/GUID.</summary>
Public Class SqlT
    Public Kind As String, P As Integer = 18, S As Integer, Len As Integer = -1, Ident As Boolean, Name As String
    Public Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public Shared ReadOnly Tr As New CultureInfo("tr-TR")

    Public Function Copy() As SqlT
        Return CType(MemberwiseClone(), SqlT)
    End Function

    Public Shared Function Parse(t As String) As SqlT
        If String.IsNullOrWhiteSpace(t) Then Return Nothing
        t = t.Replace("[", "").Replace("]", "").Replace(" ", "").ToUpperInvariant()
        Dim b = t, a As String() = {}
        Dim k = t.IndexOf("("c)
        If k > 0 Then b = t.Substring(0, k) : a = t.Substring(k + 1).TrimEnd(")"c).Split(","c)
        Dim r As New SqlT
        Select Case b
            Case "INT", "INTEGER" : r.Kind = "I4"
            Case "BIGINT" : r.Kind = "I8"
            Case "SMALLINT" : r.Kind = "I2"
            Case "TINYINT" : r.Kind = "I1"
            Case "BIT", "BOOLEAN" : r.Kind = "BIT"
            Case "DECIMAL", "NUMERIC", "DEC"
                r.Kind = "DEC" : r.S = 0
                If a.Length > 0 Then Integer.TryParse(a(0), r.P)
                If a.Length > 1 Then Integer.TryParse(a(1), r.S)
            Case "MONEY" : r.Kind = "DEC" : r.P = 19 : r.S = 4
            Case "SMALLMONEY" : r.Kind = "DEC" : r.P = 10 : r.S = 4
            Case "FLOAT", "DOUBLE" : r.Kind = "F8"
            Case "REAL" : r.Kind = "F4"
            Case "DATETIME", "SMALLDATETIME", "DATETIME2" : r.Kind = "DT"
            Case "DATE" : r.Kind = "DATE"
            Case "CHAR", "VARCHAR", "NCHAR", "NVARCHAR", "TEXT", "NTEXT", "SYSNAME", "XML"
                r.Kind = "STR"
                If a.Length > 0 AndAlso a(0) <> "MAX" Then Integer.TryParse(a(0), r.Len)
                If a.Length = 0 AndAlso (b.EndsWith("CHAR")) Then r.Len = 1
            Case "VARBINARY", "BINARY", "IMAGE" : r.Kind = "BIN"
            Case "UNIQUEIDENTIFIER" : r.Kind = "GUID"
            Case Else : Return Nothing
        End Select
        r.Name = b
        Return r
    End Function

    Public Shared Function Canon(d As DateTime) As String
        ' Times keep only milliseconds here, for every date kind. SQL Server's datetime2 keeps up
        ' to seven fractional digits, and datetime rounds to steps of .000, .003 and .007 seconds.
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Shared ReadOnly DateFormats As String() = {"yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss.fff", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "dd.MM.yyyy", "dd.MM.yyyy HH:mm:ss", "dd.MM.yyyy HH:mm", "MM/dd/yyyy", "MM/dd/yyyy HH:mm:ss", "yyyy.MM.dd", "yyyy/MM/dd"}

    Public Shared Function ToDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
            Dim n = Convert.ToDouble(v)
            ' Whole numbers from 19000101 to 99991231 are read as yyyyMMdd dates. SQL Server
            ' counts any number as days from 1900-01-01, so CAST(20240101 AS datetime) overflows
            ' there.
            If n >= 19000101 AndAlso n <= 99991231 Then Return DateTime.ParseExact(CLng(n).ToString(Inv), "yyyyMMdd", Inv)
            Return New DateTime(1900, 1, 1).AddDays(n)
        End If
        Dim s = v.ToString().Trim()
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim d As DateTime
        If DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.None, d) Then Return d
        If DateTime.TryParse(s, Inv, DateTimeStyles.None, d) Then Return d
        Throw New SqlErr(241, "Conversion failed when converting date and/or time from character string.")
    End Function

    Function TypeWord() As String
        Select Case Kind
            Case "I4" : Return "int"
            Case "I8" : Return "bigint"
            Case "I2" : Return "smallint"
            Case "I1" : Return "tinyint"
            Case "DEC" : Return "numeric"
            Case Else : Return "nvarchar"
        End Select
    End Function

    ''' <summary>Converts a value to this type as SQL Server does when storing or comparing; returns what SQLite stores.</summary>
    Public Function Store(v As Object) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        Select Case Kind
            Case "I1", "I2", "I4", "I8"
                If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If s = "" Then Return 0L
                    Dim l As Long
                    If Long.TryParse(s, NumberStyles.Integer, Inv, l) Then Return l
                    Throw New SqlErr(245, "Conversion failed when converting the nvarchar value '" & CStr(v) & "' to data type " & TypeWord() & ".")
                End If
                If TypeOf v Is DateTime Then Return v
                ' No range check is made. SQL Server raises an arithmetic overflow when the value
                ' does not fit the target type, as with 300 into tinyint or 3000000000 into int.
                Return CLng(Math.Truncate(Convert.ToDecimal(v)))
            Case "BIT"
                If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim().ToUpperInvariant()
                    If s = "TRUE" Then Return 1L
                    If s = "FALSE" OrElse s = "" Then Return 0L
                    Dim dd As Decimal
                    If Decimal.TryParse(s, NumberStyles.Float, Inv, dd) Then Return If(dd <> 0, 1L, 0L)
                    Throw New SqlErr(245, "Conversion failed when converting the nvarchar value '" & CStr(v) & "' to data type bit.")
                End If
                Return If(Convert.ToDouble(v) <> 0, 1L, 0L)
            Case "DEC", "F4", "F8"
                If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim(), d As Decimal
                    If Kind <> "DEC" AndAlso s = "" Then Return 0.0
                    If Decimal.TryParse(s, NumberStyles.Float, Inv, d) Then v = d Else Throw New SqlErr(8114, "Error converting data type nvarchar to " & If(Kind = "DEC", "numeric", "float") & ".")
                End If
                If Kind = "DEC" Then
                    ' Math.Round rounds halves to even, so 2.5 at scale 0 gives 2, where SQL
                    ' Server gives 3. Precision P is never checked, while SQL Server raises an
                    ' overflow when the digits exceed it.
                    Dim d = Math.Round(Convert.ToDecimal(v), S)
                    If d = Decimal.Truncate(d) AndAlso Math.Abs(d) < 9.0E+18D Then Return CLng(d)
                    Return CDbl(d)
                End If
                ' REAL values are kept as full doubles here. SQL Server stores real in single
                ' precision, so 0.1 stored as real does not compare equal to 0.1 there.
                Return Convert.ToDouble(v)
            Case "DT", "DATE"
                Dim d = ToDate(v)
                If Kind = "DATE" Then d = d.Date
                Return Canon(d)
            Case "STR"
                Dim s As String
                If TypeOf v Is Byte() Then
                    s = Text.Encoding.Unicode.GetString(CType(v, Byte()))
                ElseIf TypeOf v Is DateTime Then
                    s = CDate(v).ToString("MMM d yyyy h:mmtt", Inv)
                ElseIf TypeOf v Is Double Then
                    ' SQL Server's default float-to-text conversion keeps at most six significant
                    ' digits and uses scientific notation when needed, so 1234567 becomes
                    ' 1.23457e+006. Here up to fourteen decimals are written.
                    s = CDbl(v).ToString("0.##############", Inv)
                ElseIf TypeOf v Is Boolean Then
                    s = If(CBool(v), "1", "0")
                Else
                    s = Convert.ToString(v, Inv)
                End If
                If Len > 0 AndAlso s.Length > Len AndAlso s.TrimEnd().Length > Len Then Throw New SqlErr(8152, "String or binary data would be truncated.")
                Return s
            Case "BIN"
                If TypeOf v Is String Then Return Text.Encoding.Unicode.GetBytes(CStr(v))
                Return v
            Case "GUID"
                ' Any text is accepted and upper-cased. SQL Server rejects text that is not a
                ' valid uniqueidentifier.
                Return v.ToString().ToUpperInvariant()
        End Select
        Return v
    End Function

    ''' <summary>Converts a value read from SQLite to the .NET value this type gives.</summary>
    Public Function Out(v As Object) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        Try
            Select Case Kind
                Case "I1", "I2", "I4", "I8"
                    Dim l As Long
                    If TypeOf v Is String Then
                        Dim d As Decimal
                        If Not Decimal.TryParse(CStr(v), NumberStyles.Float, Inv, d) Then Return DBNull.Value
                        l = CLng(Math.Truncate(d))
                    ElseIf TypeOf v Is Boolean Then
                        l = If(CBool(v), 1, 0)
                    Else
                        l = CLng(Math.Truncate(Convert.ToDecimal(v)))
                    End If
                    Select Case Kind
                        Case "I1" : Return CByte(l And 255)
                        Case "I2" : Return CShort(l)
                        Case "I4" : Return CInt(l)
                        Case Else : Return l
                    End Select
                Case "BIT"
                    If TypeOf v Is String Then Return CLng(Store(v)) <> 0
                    Return Convert.ToDouble(v) <> 0
                Case "DEC"
                    If TypeOf v Is String Then
                        Dim d As Decimal
                        If Decimal.TryParse(CStr(v), NumberStyles.Float, Inv, d) Then Return Math.Round(d, S)
                        Return DBNull.Value
                    End If
                    Return Math.Round(Convert.ToDecimal(v), Math.Min(S, 28))
                Case "F8" : Return Convert.ToDouble(v, Inv)
                Case "F4" : Return Convert.ToSingle(v, Inv)
                Case "DT", "DATE" : Return If(Kind = "DATE", ToDate(v).Date, ToDate(v))
                Case "STR" : Return CStr(New SqlT With {.Kind = "STR"}.Store(v))
                Case "BIN"
                    If TypeOf v Is Byte() Then Return v
                    Return Text.Encoding.Unicode.GetBytes(v.ToString())
                Case "GUID" : Return New Guid(v.ToString())
            End Select
        Catch ex As SqlErr
            Return DBNull.Value
        Catch ex As FormatException
            Return DBNull.Value
        Catch ex As OverflowException
            Return DBNull.Value
        Catch ex As InvalidCastException
            Return DBNull.Value
        End Try
        Return v
    End Function

    ''' <summary>The type of a .NET value (a parameter, a variable or a value read back).</summary>
    Public Shared Function OfValue(v As Object) As SqlT
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return Parse("INT")
        If TypeOf v Is Long Then Return Parse(If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "BIGINT", "INT"))
        If TypeOf v Is Boolean Then Return Parse("BIT")
        If TypeOf v Is Decimal Then Return Parse("DECIMAL(38," & Math.Min(10, (Decimal.GetBits(CDec(v))(3) >> 16) And 255) & ")")
        If TypeOf v Is Double OrElse TypeOf v Is Single Then Return Parse("FLOAT")
        If TypeOf v Is DateTime Then Return Parse("DATETIME")
        If TypeOf v Is Byte() Then Return Parse("VARBINARY(MAX)")
        If TypeOf v Is Guid Then Return Parse("UNIQUEIDENTIFIER")
        Return Parse("NVARCHAR(MAX)")
    End Function
End Class

''' <summary>A SQL Server error: number and message go back in an ERROR token.</summary>
Public Class SqlErr : Inherits Exception
    Public Number As Integer
    Public Sub New(n As Integer, m As String)
        MyBase.New(m) : Number = n
    End Sub
End Class

''' <summary>Turkish case-insensitive, trailing-blank-insensitive text order (Turkish_CI_AS).</summary>
Public Module Turkish
    Const Alpha As String = "AÂBCÇDEFGĞHIİÎJKLMNOÖPQRSŞTUÜÛVWXYZ"
    Public Function Fold(s As String) As String
        Return s.ToUpper(SqlT.Tr)
    End Function
    Function Wt(c As Char) As Integer
        ' Â, Î and Û weigh as separate letters. Turkish_CI_AS weighs an accent only after the base
        ' letters, so 'AZ' sorts after 'ÂB' in SQL Server but before it here.
        Dim k = Alpha.IndexOf(c)
        If k >= 0 Then Return 1000 + k
        If AscW(c) < 65 Then Return AscW(c)
        Return 2000 + AscW(c)
    End Function
    Public Function Cmp(a As String, b As String) As Integer
        a = Fold(a.TrimEnd()) : b = Fold(b.TrimEnd())
        Dim n = Math.Min(a.Length, b.Length)
        For i = 0 To n - 1
            If a(i) <> b(i) Then Return If(Wt(a(i)) < Wt(b(i)), -1, 1)
        Next
        Return a.Length.CompareTo(b.Length)
    End Function
    ''' <summary>T-SQL LIKE with % _ [set] [^set], Turkish case-insensitive.</summary>
    ReadOnly Cache As New Dictionary(Of String, Text.RegularExpressions.Regex)
    Public Function LikeT(v As String, p As String) As Boolean
        Dim re As Text.RegularExpressions.Regex = Nothing
        If Not Cache.TryGetValue(p, re) Then
            If Cache.Count > 500 Then Cache.Clear()
            re = New Text.RegularExpressions.Regex(LikeRx(p), Text.RegularExpressions.RegexOptions.Singleline)
            Cache(p) = re
        End If
        Return re.IsMatch(Fold(v))
    End Function
    Function LikeRx(p As String) As String
        Dim rx As New Text.StringBuilder("^")
        Dim i = 0
        p = Fold(p)
        While i < p.Length
            Dim c = p(i)
            If c = "%"c Then
                rx.Append(".*")
            ElseIf c = "_"c Then
                rx.Append(".")
            ElseIf c = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                Dim j = p.IndexOf("]"c, i + 1)
                Dim body = p.Substring(i + 1, j - i - 1)
                Dim neg = body.StartsWith("^")
                If neg Then body = body.Substring(1)
                rx.Append(If(neg, "[^", "[")).Append(body.Replace("\", "\\").Replace("[", "\[")).Append("]")
                i = j
            Else
                rx.Append(Text.RegularExpressions.Regex.Escape(c.ToString()))
            End If
            i += 1
        End While
        rx.Append("$")
        Return rx.ToString()
    End Function
End Module

<SqliteFunction(Name:="TR", FuncType:=FunctionType.Collation)>
Public Class FnTr : Inherits SqliteFunction
    Public Overrides Function Compare(a As String, b As String) As Integer
        Return Turkish.Cmp(If(a, ""), If(b, ""))
    End Function
End Class

''' <summary>Base of the scalar functions: records errors instead of throwing through SQLite.</summary>
Public MustInherit Class Fn : Inherits SqliteFunction
    Public Shared LastError As SqlErr
    Protected MustOverride Function Run(a As Object()) As Object
    Public Overrides Function Invoke(a As Object()) As Object
        Try
            Dim r = Run(a)
            If TypeOf r Is Boolean Then Return If(CBool(r), 1L, 0L)
            Return r
        Catch ex As SqlErr
            LastError = ex : Return DBNull.Value
        Catch ex As Exception
            LastError = New SqlErr(8114, ex.Message) : Return DBNull.Value
        End Try
    End Function
    Protected Shared Function Nul(a As Object()) As Boolean
        For Each x In a
            If x Is Nothing OrElse x Is DBNull.Value Then Return True
        Next
        Return False
    End Function
End Class

<SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLike : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        Return Turkish.LikeT(Convert.ToString(a(1), SqlT.Inv), Convert.ToString(a(0), SqlT.Inv))
    End Function
End Class
<SqliteFunction(Name:="upper", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnUpper : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        Return Convert.ToString(a(0), SqlT.Inv).ToUpper(SqlT.Tr)
    End Function
End Class
<SqliteFunction(Name:="lower", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLower : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        Return Convert.ToString(a(0), SqlT.Inv).ToLower(SqlT.Tr)
    End Function
End Class
''' <summary>tcast(x, 'TYPE'): CAST / CONVERT as SQL Server does them.</summary>
<SqliteFunction(Name:="tcast", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnCast : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If a(0) Is DBNull.Value Then Return DBNull.Value
        Dim t = SqlT.Parse(CStr(a(1)))
        ' An unknown type name returns the value unchanged. SQL Server fails the CAST with an
        ' error that the type cannot be found.
        If t Is Nothing Then Return a(0)
        If t.Kind = "STR" AndAlso Not CStr(a(1)).Contains("(") Then t.Len = 30
        If t.Kind = "STR" Then
            Dim s = CStr(New SqlT With {.Kind = "STR"}.Store(a(0)))
            Return If(t.Len > 0 AndAlso s.Length > t.Len, s.Substring(0, t.Len), s)
        End If
        Return t.Store(a(0))
    End Function
End Class
<SqliteFunction(Name:="tnow", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnNow : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        Return SqlT.Canon(DateTime.Now)
    End Function
End Class
<SqliteFunction(Name:="tlen", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLen : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        Return CLng(Convert.ToString(a(0), SqlT.Inv).TrimEnd().Length)
    End Function
End Class
<SqliteFunction(Name:="tleft", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLeft : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        Dim s = Convert.ToString(a(0), SqlT.Inv), n = CInt(a(1))
        ' A negative length gives an empty string here. SQL Server raises an invalid length
        ' parameter error instead.
        Return s.Substring(0, Math.Max(0, Math.Min(n, s.Length)))
    End Function
End Class
<SqliteFunction(Name:="tright", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRight : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        ' A negative length gives an empty string, as in tleft. SQL Server raises an invalid
        ' length parameter error for RIGHT.
        Dim s = Convert.ToString(a(0), SqlT.Inv), n = Math.Max(0, Math.Min(CInt(a(1)), s.Length))
        Return s.Substring(s.Length - n)
    End Function
End Class
<SqliteFunction(Name:="tcharindex", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnCharIndex : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        If Nul(a) Then Return DBNull.Value
        Return CLng(Fold(Convert.ToString(a(1), SqlT.Inv)).IndexOf(Fold(Convert.ToString(a(0), SqlT.Inv)), StringComparison.Ordinal) + 1)
    End Function
End Class
<SqliteFunction(Name:="tnewid", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnNewId : Inherits Fn
    Protected Overrides Function Run(a As Object()) As Object
        Return Guid.NewGuid().ToString().ToUpperInvariant()
    End Function
End Class
