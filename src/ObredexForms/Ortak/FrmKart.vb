Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' The record cards of the other modules, opened on an existing record: the card reads the
    ''' record's row and lists its fields (name and value). When no row answers, it says so.
    ''' </summary>
    Public Class FrmKart

        Protected Msg As New Obredex.Editors.Messages
        Private ReadOnly Baslik As String

        Protected Sub New(_Baslik As String)
            InitializeComponent()
            Baslik = _Baslik
            Text = _Baslik
        End Sub

        ''' <summary>
        ''' Reads the first row of the query; the values are bound in order as @P0, @P1 ... and
        ''' anahtar names the record in the caption and in the not-found message.
        ''' </summary>
        Protected Function Yukle(sorgu As String, anahtar As String, ParamArray degerler() As Object) As Boolean
            Try
                Dim dt As New DataTable
                Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                    Baglan.Open()
                    Dim cmd As New SqlCommand(sorgu, Baglan)
                    For i As Integer = 0 To degerler.Length - 1
                        cmd.Parameters.AddWithValue("@P" & i, degerler(i))
                    Next
                    Dim da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
                Text = Baslik & " - " & anahtar
                Dim Alanlar As New DataTable
                Alanlar.Columns.Add("ALAN", GetType(String))
                Alanlar.Columns.Add("DEGER", GetType(String))
                If dt.Rows.Count = 0 Then
                    lblBaslik.Text = anahtar & " : Kayıt Bulunamadı"
                    GridControl1.DataSource = Alanlar
                    Msg.Mesaj(Baslik & " - " & anahtar & " : Kayıt Bulunamadı ...", True)
                    Return False
                End If
                lblBaslik.Text = anahtar
                For Each c As DataColumn In dt.Columns
                    Dim v As Object = dt.Rows(0)(c)
                    Alanlar.Rows.Add(c.ColumnName, If(IsDBNull(v), "", Convert.ToString(v)))
                Next
                GridControl1.DataSource = Alanlar
                Return True
            Catch ex As Exception
                Msg.Hata(ex)
                Return False
            End Try
        End Function
    End Class
End Namespace
