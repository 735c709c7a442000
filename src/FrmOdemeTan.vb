' Maintains the payment-method records in the TTANODEME table of the company database named by
' SirketName. The records are listed in a grid, and double-clicking a row loads it into the edit
' fields, where it can be saved as a new record, updated or deleted. Getir reloads the grid and
' Yeni clears the edit fields; both save and delete call them afterwards. Every database step
' closes the shared Baglan connection if it is open, then reopens it. The Bekle flag records edits
' to the description box and is checked when the form closes.
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums
Imports DevExpress.XtraBars

Public Class FrmOdemeTan
    ''' <summary>
    ''' Bekle becomes True when the description text changes and is reset by Yeni, save, delete and
    ''' row loading; Baglan is shared by every query in the form.
    ''' </summary>
    Dim Bekle As Boolean = False : Dim Baglan As New SqlConnection(Command.Connection.ConnectionString) : Public komut As New SqlCommand : Public Msg As New Obredex.Editors.Messages

    Public Sub New()
        InitializeComponent() : Getir()
        ' The grid view's layout is tied to LayoutPath, KulKod and this form's name through
        ' SaveRestore.
        Dim UserLayout As New Obredex.Editors.SaveRestore(LayoutPath, KulKod) : UserLayout.EventObject(GridViewOdemeSekli, Me.Name)
        Dim GridStyle As New Obredex.Views.Grid(GridViewOdemeSekli, BarManager1) : GridStyle.ListeAyar(50, False) : GridViewOdemeSekli.ClearColumnsFilter()
    End Sub

    Sub Getir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut1 As New SqlCommand : komut1.Connection = Baglan
            ' Rows come back with the highest ODEMEID first, so row handle 0, which Yeni and save
            ' focus, is the newest record.
            komut1.CommandText = ("select * from " + SirketName + "..TTANODEME WITH(NOLOCK) ORDER BY ODEMEID desc")
            Dim Da As New SqlDataAdapter(komut1) : Dim Dt As New DataTable : Da.Fill(Dt) : GridControl1.DataSource = Dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Sub Yeni()
        Try
            ' Clearing txtaciklama fires its TextChanged handler and sets Bekle to True, so Bekle
            ' must be reset after it or a blank form would prompt on close; clearing txtId also
            ' disables the delete button.
            txtaciklama.Text = "" : txtId.Text = "" : Bekle = False : GridViewOdemeSekli.FocusedRowHandle = 0 : GridViewOdemeSekli.ClearColumnsFilter() : txtaciklama.Focus()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            GridViewOdemeSekli.FocusedRowHandle = 0 : GridViewOdemeSekli.ClearColumnsFilter() : GridViewOdemeSekli.Focus() 'Kayıt Edilecekseler Filteri temizliyoruz ...
            ' An empty description stops the save before any confirmation or database work.
            If txtaciklama.Text = "" Then Msg.Mesaj("Lütfen Ödeme Şekli Açıklaması Giriniz ...", True) : txtaciklama.Focus() : Exit Sub
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Else Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut1 As New SqlCommand : komut1.Connection = Baglan
            ' An empty id means an insert; otherwise the text is converted to Integer, and
            ' non-numeric text throws and is reported through Msg.Hata.
            Dim _Id As Integer = 0 : If txtId.Text.Trim = "" Then _Id = 0 Else _Id = txtId.Text.Trim
            If _Id = 0 Then
                komut1.CommandText = "INSERT INTO " + SirketName + "..TTANODEME (ODEMEACIKLAMA) VALUES(@aciklama)"
                komut1.Parameters.AddWithValue("@aciklama", txtaciklama.Text.Trim)
                _Id = komut1.ExecuteScalar()
            Else
                komut1.CommandText = "UPDATE " + SirketName + "..TTANODEME SET ODEMEACIKLAMA=@aciklama WHERE ODEMEID=@id"
                komut1.Parameters.AddWithValue("@aciklama", txtaciklama.Text.Trim)
                komut1.Parameters.AddWithValue("@id", txtId.Text.Trim)
                komut1.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' The id written here is cleared again by Yeni just below, so after a save the form is
            ' always left empty for a new entry.
            Msg.Mesaj(Msg.Saved, False) : txtId.Text = _Id
            Getir() : Bekle = False : Yeni()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Else Exit Sub
            Yeni()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim UserLayout As New FrmExport(GridViewOdemeSekli, "Ödeme Şekli Listesi") : UserLayout.ShowDialog()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut1 As New SqlCommand : komut1.Connection = Baglan
            ' The shown values come from the focused grid row dr, not from the reader; the query
            ' only checks that the row still exists in the table, and if not, delete is disabled
            ' and a not-found message appears.
            Dim dr As DataRow = GridViewOdemeSekli.GetDataRow(GridViewOdemeSekli.FocusedRowHandle) : komut1.CommandText = "Select * from " + SirketName + "..TTANODEME WITH(NOLOCK) WHERE ODEMEID=@id"
            komut1.Parameters.AddWithValue("@id", GridViewOdemeSekli.GetFocusedRowCellValue("ODEMEID").ToString.Trim)
            Dim dra As SqlDataReader = komut1.ExecuteReader() : If dra.Read = True Then : txtaciklama.Text = dr("ODEMEACIKLAMA") : txtId.Text = dr("ODEMEID") : dra.Close() : Else : dra.Close() : btnSil.Enabled = False : Msg.Mesaj("Kayıt Bulunamadı", True) : End If
            ' Filling txtaciklama above set Bekle to True through TextChanged, so it is reset here
            ' because the loaded text matches the database.
            Bekle = False : If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            ' Delete is enabled only while txtId holds an id other than empty or "0".
            If txtId.Text = "" Or txtId.Text = "0" Then btnSil.Enabled = False Else btnSil.Enabled = True
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If txtId.Text.Trim = "" Then Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True) : Exit Sub
            Dim RCount As Integer = 0 : If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut1 As New SqlCommand : komut1.Connection = Baglan
            ' Declining the confirmation closes the connection opened just above before leaving.
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then Else Baglan.Close() : Exit Sub
            ' ------------------------------------------------------------------------ ' 
            komut1.CommandText = "Delete from " + SirketName + "..TTANODEME Where ODEMEID =@id" : komut1.Parameters.AddWithValue("@id", txtId.Text.Trim) : komut1.ExecuteNonQuery()
            ' ------------------------------------------------------------------------ ' 
            Msg.Mesaj(Msg.Deleted, False) : Getir() : Yeni() : Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' The connection is closed on failure as well, so the next database step starts
            ' cleanly.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmOdemeTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim Grid As New Obredex.Views.Grid(GridViewOdemeSekli) : Grid.Indicator()
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmOdemeTan_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' With pending edits, OK lets the form close and any other answer cancels closing;
            ' nothing is saved here, the prompt only decides whether to close.
            If Bekle = True Then If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then e.Cancel = False Else e.Cancel = True Else e.Cancel = False
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtaciklama_TextChanged(sender As Object, e As EventArgs) Handles txtaciklama.TextChanged
        ' Any change sets the flag, including text set in code by Yeni and row loading, which is
        ' why those reset it afterwards.
        Try : Bekle = True
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub
End Class
