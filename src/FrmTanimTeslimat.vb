' Maintains the TTANTESLIMAT table in the database named by SirketName. The grid lists every row
' with the highest TESLIMID first, a double-click copies a row into the edit fields, and the
' toolbar saves, clears or deletes. One shared connection, Baglan, is opened and closed inside
' each database method rather than held open. A save inserts when txtId is empty and otherwise
' updates that id. After a save or delete the grid is reloaded and the fields are cleared, and the
' Bekle flag, raised by edits to the code box, decides whether closing the form asks first.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Views
Imports DevExpress.XtraBars.Docking2010

Public Class FrmTanimTeslimat

    ''' <summary>
    ''' Set to True whenever txtaciklamaKod changes and reset after loading, saving, clearing or
    ''' deleting; FormClosing asks before closing only while it is True.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Shared by all database methods; each one closes it if it is still open before calling Open,
    ''' so a connection left open by an earlier exception does not make Open fail.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Editors.Messages

    Sub New()
        InitializeComponent()
        ' The grid is filled before SaveRestore is attached to its view, then column filters are
        ' cleared so that no filter hides rows when the form opens.
        GetirGonderiTipi()
        Dim SR As New Editors.SaveRestore(LayoutPath, KulKod)
        SR.EventObject(GridViewTeslimatSekli, Name)
        GridViewTeslimatSekli.ClearColumnsFilter()
    End Sub


    Sub GetirGonderiTipi()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select * from " & SirketName & "..TTANTESLIMAT ORDER BY TESLIMID desc"
            Dim adapter As New SqlDataAdapter(komut)
            Dim tablo As New DataTable
            adapter.Fill(tablo)
            ' The grid is rebound to a new DataTable on each call, so the previous rows are
            ' replaced rather than merged.
            GridControl1.DataSource = tablo
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Yeni()
        Try
            ' Clearing this box fires its TextChanged handler, which sets Bekle to True; the reset
            ' below must stay after it so that the cleared form counts as unchanged.
            txtaciklamaKod.Text = ""
            txtaciklama2.Text = ""
            ' Emptying txtId disables btnSil through txtId_TextChanged and makes the next save an
            ' insert.
            txtId.Text = ""
            Bekle = False
            GridViewTeslimatSekli.FocusedRowHandle = 0
            GridViewTeslimatSekli.ClearColumnsFilter()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try

            ' Focus moves to the first row and filters are cleared before validation, so this
            ' happens even when the save is then refused.
            GridViewTeslimatSekli.FocusedRowHandle = 0
            GridViewTeslimatSekli.ClearColumnsFilter()

            If txtaciklamaKod.Text = "" Then
                Msg.Mesaj("Lütfen Gönderi Tipi Açıklaması Giriniz ...", True)
                txtaciklamaKod.Focus()
                Exit Sub
            End If

            Dim rs As DialogResult
            rs = Msg.Sor(Msg.AskSave, False)
            If rs <> DialogResult.OK Then
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            Dim KayitSonu As Integer = 0
            ' An empty id selects the insert path; any other text is converted to Integer, so "17"
            ' updates row 17, while non-numeric text raises an exception that Msg.Hata reports
            ' before anything is written.
            If txtId.Text.Trim = "" Then
                KayitSonu = 0
            Else
                KayitSonu = txtId.Text.Trim
            End If

            If KayitSonu = 0 Then
                komut.CommandText = "INSERT INTO " & SirketName & "..TTANTESLIMAT (TESLIMATKOD,TESLIMATACIKLAMA) VALUES(@kod,@aciklama)"
                komut.Parameters.AddWithValue("@kod", txtaciklamaKod.Text.Trim)
                komut.Parameters.AddWithValue("@aciklama", txtaciklama2.Text.Trim)
                KayitSonu = komut.ExecuteScalar
            Else
                komut.CommandText = "UPDATE " & SirketName & "..TTANTESLIMAT SET TESLIMATKOD=@kod,TESLIMATACIKLAMA=@aciklama WHERE TESLIMID=@id"
                komut.Parameters.AddWithValue("@kod", txtaciklamaKod.Text.Trim)
                komut.Parameters.AddWithValue("@aciklama", txtaciklama2.Text.Trim)
                komut.Parameters.AddWithValue("@id", txtId.Text.Trim)
                komut.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved, False)
            ' The id written here is cleared again by Yeni below, which also disables btnSil.
            txtId.Text = KayitSonu
            GetirGonderiTipi()
            Bekle = False
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim RS As DialogResult
            RS = Msg.Sor(Msg.AskNew, True)

            If RS <> DialogResult.OK Then Exit Sub
            Yeni()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' The export dialog receives the grid view itself and is disposed when it closes.
            Using FE As New FrmExport(GridViewTeslimatSekli, "Teslimat Şekli Listesi")
                FE.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan

            Dim DataRow As DataRow
            ' Field values are taken from the grid's own DataRow; the query below only confirms
            ' that the row still exists in the table.
            DataRow = GridViewTeslimatSekli.GetDataRow(GridViewTeslimatSekli.FocusedRowHandle)

            komut.CommandText = "Select * from " & SirketName & "..TTANTESLIMAT WHERE TESLIMID=@id"
            komut.Parameters.AddWithValue("@id", GridViewTeslimatSekli.GetFocusedRowCellValue("TESLIMID").ToString().Trim())
            Dim oku As SqlDataReader = komut.ExecuteReader()
            If oku.Read() Then
                txtaciklamaKod.Text = DataRow("TESLIMATKOD")
                txtaciklama2.Text = DataRow("TESLIMATACIKLAMA")
                txtId.Text = DataRow("TESLIMID")
                oku.Close()

            Else
                ' When the row is no longer in the table, the edit fields keep their previous
                ' contents and btnSil is disabled.
                oku.Close()
                btnSil.Enabled = False
                Msg.Mesaj("Kayıt Bulunamadı", True)
            End If
            ' Reset after the fields are filled, because assigning txtaciklamaKod above set Bekle
            ' to True.
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            ' An id of "" or "0" means no stored record is loaded, so deletion is offered only for
            ' a loaded row.
            If txtId.Text = "" Or txtId.Text = "0" Then
                btnSil.Enabled = False
            Else
                btnSil.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If txtId.Text.Trim = "" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If

            Dim KayitSonu As Integer = 0
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan

            Dim rs As DialogResult
            ' The connection is already open when the user is asked, so the cancel branch closes
            ' it before leaving.
            rs = Msg.Sor(Msg.AskDelete, True)
            If rs <> DialogResult.OK Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            komut.CommandText = "Delete from " & SirketName & "..TTANTESLIMAT Where TESLIMID =@id"
            komut.Parameters.AddWithValue("@id", txtId.Text.Trim)
            komut.ExecuteNonQuery()
            Msg.Mesaj(Msg.Deleted, False)
            GetirGonderiTipi()
            Yeni()
            Bekle = False

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            ' Closed here as well, because an exception thrown after Open skips the Close at the
            ' end of the Try block.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimTeslimat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim GridViewOzellik As New Grid(GridViewTeslimatSekli)
            ' Applies the Grid helper's Indicator call to the view once the form has loaded.
            GridViewOzellik.Indicator()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimTeslimat_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only unsaved edits lead to the question; any answer other than OK keeps the form
            ' open.
            If Bekle = True Then
                Dim SorSonuc As DialogResult
                SorSonuc = Msg.Sor(Msg.AskCloseSave, True)
                If SorSonuc = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtaciklamaKod_TextChanged(sender As Object, e As EventArgs) Handles txtaciklamaKod.TextChanged
        Try
            ' Only the code box marks the form as changed; editing txtaciklama2 alone leaves Bekle
            ' False.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
