' Maintains delivery-type records in the OBREDEX_TESLIMAT table of the database named by
' SirketName. A grid lists the rows, double-clicking a row loads it into the edit fields, and the
' save button inserts or updates depending on whether txtId holds an id. Saving clears the fields
' and reloads the grid. One connection is shared and closed again after each operation.
Imports System.Data
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors

Public Class FrmTanimTeslimatTip
    Dim Msg As New Messages
    ''' <summary>
    ''' Every method closes this connection if it is still open before opening it again, so a state
    ''' left over from an earlier call does not make Open fail.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)

    Public Sub New()
        ' Tüm yapımcı çağrısı
        InitializeComponent()

        ' The ids 1 and 2 are the values stored in TESGCFLAG. The editor and the grid's repository
        ' lookup share this table, so the grid shows the names for stored ids.
        Dim dtSource As New DataTable()
        dtSource.Columns.Add("id", GetType(Integer))
        dtSource.Columns.Add("name", GetType(String))
        dtSource.Rows.Add(1, "Alış")
        dtSource.Rows.Add(2, "Satış")

        ' LookupEdit'i dtSource ile doldurun
        txtGcFlag.Properties.DataSource = dtSource
        txtGcFlag.Properties.ValueMember = "id"
        txtGcFlag.Properties.DisplayMember = "name"

        ' RepositoryItemLookUpEdit için DataSource'u ayarlayın
        secGcFlag.DataSource = dtSource
        secGcFlag.ValueMember = "id"
        secGcFlag.DisplayMember = "name"

        ' The grid is filled here, before the form is shown, so the list is ready when the form
        ' opens.
        Liste()
    End Sub
    Private Sub FrmTanimTeslimatTip_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Resets the form to a new record. An empty txtId makes the next save an insert, and the flag
    ''' defaults to 1.
    ''' </summary>
    Sub Yeni()
        Try
            txtId.Text = ""
            txtAciklama.Text = ""
            txtGcFlag.EditValue = 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Yeni()
        Catch ex As Exception

        End Try
    End Sub
    Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' SirketName selects the database. WITH(NOLOCK) lets the read run without waiting on
            ' locks held by other sessions.
            Komut.CommandText = "select * from " & SirketName & "..OBREDEX_TESLIMAT WITH(NOLOCK)"
            Dim Adap As New SqlClient.SqlDataAdapter(Komut)
            Dim Dt As New DataTable
            Adap.Fill(Dt)
            GridControl1.DataSource = Dt
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If txtAciklama.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Açıklama Giriniz ...", True)
                txtAciklama.Focus()
                Exit Sub
            End If
            If txtGcFlag.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Alış / Satış Tipi Seçiniz ...", True)
                txtGcFlag.Focus()
                Exit Sub
            End If
            ' Only an OK answer goes on to save. Any other answer leaves without touching the
            ' database.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Dim Id As Integer
            ' The trimmed text becomes the integer id. For example, "" gives 0, which means an
            ' insert, and "5" gives 5, which updates the row where TESID=5.
            Id = IIf(txtId.Text.Trim = "", 0, txtId.Text.Trim)
            If Komut.Parameters.Count <> 0 Then
                Komut.Parameters.Clear()
            End If
            Komut.Parameters.AddWithValue("@TESGCFLAG", txtGcFlag.EditValue)
            Komut.Parameters.AddWithValue("@TESACIKLAMA", txtAciklama.Text.Trim)
            If Id = 0 Then
                Komut.CommandText = "INSERT INTO " & SirketName & "..OBREDEX_TESLIMAT(TESGCFLAG,TESACIKLAMA)" & vbNewLine &
            "VALUES(@TESGCFLAG,@TESACIKLAMA)"
            Else
                ' @TESID is added only for the update path, because the insert statement does not
                ' use it.
                Komut.Parameters.AddWithValue("@TESID", Id)
                Komut.CommandText = "UPDATE " & SirketName & "..OBREDEX_TESLIMAT " & vbNewLine &
            "SET TESGCFLAG=@TESGCFLAG,TESACIKLAMA=@TESACIKLAMA" & vbNewLine &
            "where TESID=@TESID"
            End If
            Komut.ExecuteNonQuery()
            ' Liste closes this still-open connection and opens its own, and Finally then closes
            ' whatever is left open.
            Yeni()
            Liste()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Try
            ' Negative handles mean no data row is focused, so nothing is loaded.
            If GridView1.FocusedRowHandle >= 0 Then
                txtId.Text = GridView1.GetFocusedRowCellValue("TESID").ToString.Trim
                txtAciklama.Text = GridView1.GetFocusedRowCellValue("TESACIKLAMA").ToString.Trim
                ' Converting to Int32 matches the Integer id column, so the lookup finds and shows
                ' the stored value.
                txtGcFlag.EditValue = Convert.ToInt32(GridView1.GetFocusedRowCellValue("TESGCFLAG"))
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
