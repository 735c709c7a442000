' Fills a read-only information form when it loads, using a record from
' Araclar.Islemler.GetObredexLisansConfig and the globals SirketName and MasterName. A label click
' opens FrmLisans, and a button closes the form. Each handler silently swallows exceptions.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexLisans


Public Class FrmLisansBilgisi
    Dim Msg As New Messages(ApplicationName)
    Public komut As New SqlCommand
    Public Baglan As New SqlConnection(Command.Connection.ConnectionString)

    Private Sub FrmLisansBilgisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' LisansDoldur catches its own errors, so the footer below is still set even if
            ' filling fails partway.
            LisansDoldur()
            txtGizlilik.Text = "© " & Now.Year & " Obredex Tech Bilişim A.Ş. | Geleceği Planlıyoruz - Tüm Hakları Saklıdır."
        Catch ex As Exception

        End Try
    End Sub
    Sub LisansDoldur()
        Try


            Dim BilgiGetir As LisanBilgileri
            BilgiGetir = Araclar.Islemler.GetObredexLisansConfig

            txtProgram.Text = "Obredex Tech Ticari Yönetimi"

            txtVersion.Text = "V.1.0.1"
            txtSirketAdi.Text = SirketName
            txtMasterAdi.Text = MasterName

            txtFirmaUnvan.Text = BilgiGetir.LISANSCARUNVAN
            txtFirmaYetkili.Text = BilgiGetir.LISANSCARYETKILI
            txtFirmaTelefon.Text = BilgiGetir.LISANSCARTELNO

            txtLisansSayisi.Text = BilgiGetir.LISANSSAYISI
            txtLisansTipi.Text = BilgiGetir.LISANSTIPI
            ' If CDate cannot convert the value, it throws and skips the remaining assignment,
            ' which leaves both date boxes empty.
            txtLisansAcilisTarihi.Text = CDate(BilgiGetir.LISANSACILISTAR).ToShortDateString
            txtLisansBitisTarihi.Text = CDate(BilgiGetir.LISANSBITISTAR).ToShortDateString

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LabelControl3_Click(sender As Object, e As EventArgs) Handles LabelControl3.Click
        Try
            ' Show is non-modal and creates a new instance on every click, so repeated clicks open
            ' several windows.
            Dim Frm As New FrmLisans
            Frm.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
