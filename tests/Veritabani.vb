Imports System.Data.SqlClient

''' <summary>
''' The tests' own way to the SQL Server stand-in (plain SqlClient): seed rows before a job, read the result after.
''' Values go in as parameters @p0, @p1 ... in the order given. Master tables are named ERPMASTER..TABLE.
''' </summary>
Public Module Vt
    Public Const Sirket As String = "SIRKET01"
    Public Const Master As String = "ERPMASTER"
    Public ReadOnly Property Sunucu As String = If(Environment.GetEnvironmentVariable("ALLAREX_SQL"), "127.0.0.1,14333")

    Public Function BaglantiMetni(Optional veritabani As String = Sirket) As String
        Return "Data Source=" & Sunucu & ";Initial Catalog=" & veritabani & ";User ID=sa;Password=sa;Encrypt=false"
    End Function

    Private Function Komut(con As SqlConnection, sql As String, degerler() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, con)
        For i = 0 To degerler.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(degerler(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs a statement (INSERT, UPDATE, DELETE ...) and returns the rows it touched.</summary>
    Public Function Yap(sql As String, ParamArray degerler() As Object) As Integer
        Using con As New SqlConnection(BaglantiMetni())
            con.Open()
            Return Komut(con, sql, degerler).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The first column of the first row, Nothing when there is no row (DBNull is Nothing too).</summary>
    Public Function Deger(sql As String, ParamArray degerler() As Object) As Object
        Using con As New SqlConnection(BaglantiMetni())
            con.Open()
            Dim v = Komut(con, sql, degerler).ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Using
    End Function

    ''' <summary>The rows of a query.</summary>
    Public Function Tablo(sql As String, ParamArray degerler() As Object) As DataTable
        Using con As New SqlConnection(BaglantiMetni())
            con.Open()
            Dim dt As New DataTable
            Using r = Komut(con, sql, degerler).ExecuteReader()
                dt.Load(r)
            End Using
            Return dt
        End Using
    End Function

    ''' <summary>How many rows a table has that meet a condition (written with @p0 ...).</summary>
    Public Function Say(tablo As String, Optional kosul As String = "1=1", Optional degerler() As Object = Nothing) As Integer
        Return CInt(Deger("SELECT COUNT(*) FROM " & tablo & " WHERE " & kosul, If(degerler, New Object() {})))
    End Function

    ''' <summary>Keeps a table's rows now and gives back the action that puts exactly those rows back.</summary>
    Public Function Yedekle(tabloAdi As String) As Action
        Dim dt = Tablo("SELECT * FROM " & tabloAdi)
        Return Sub()
                   Yap("DELETE FROM " & tabloAdi)
                   Dim kolonlar = dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
                   For Each r As DataRow In dt.Rows
                       Yap("INSERT INTO " & tabloAdi & " (" & String.Join(",", kolonlar) & ") VALUES (" &
                           String.Join(",", kolonlar.Select(Function(c, i) "@p" & i)) & ")", kolonlar.Select(Function(c) r(c)).ToArray())
                   Next
               End Sub
    End Function
End Module
