Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

''' <summary>
''' Form that lists the current user's notifications on two tabs: tab 0 holds incoming ones
''' (TBILDIRIMAKT rows addressed to KulKod) and tab 1 holds outgoing ones (TBILDIRIM rows created by
''' KulKod). Focusing a notification loads its recipients and their read state into a second grid.
''' All queries share the one connection Baglan, and every method closes it if it is open, reopens
''' it and closes it again in Finally.
''' </summary>
Public Class FrmBildirimlerim

#Region "Değişkenler"
    ''' <summary>
    ''' Single connection shared by every query method. It is never left open between calls, so each
    ''' method can assume it starts closed or close it itself.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages(ApplicationName)
    Dim con As New Convert
#End Region

#Region "Load"
    Public Sub New()
        InitializeComponent()

        ' Applies the same ListeAyar settings to all four grid views, the two notification lists
        ' and the two recipient lists.
        Dim gvw As New Grid(GridViewGelenBildirimler) 'Hazırlanan sınıftaki method çağrılıyor
        gvw.ListeAyar(60, True) 'Hazırlanan methoddan kullanmak istedileriniz yapılır

        Dim gvw2 As New Grid(GridViewGelenBildirimlerKullanici) 'Hazırlanan sınıftaki method çağrılıyor
        gvw2.ListeAyar(60, True) 'Hazırlanan methoddan kullanmak istedileriniz yapılır

        Dim gvw3 As New Grid(GridViewGidenBildirimler) 'Hazırlanan sınıftaki method çağrılıyor
        gvw3.ListeAyar(60, True) 'Hazırlanan methoddan kullanmak istedileriniz yapılır

        Dim gvw4 As New Grid(GridViewGidenBildirimKullanicilar) 'Hazırlanan sınıftaki method çağrılıyor
        gvw4.ListeAyar(60, True) 'Hazırlanan methoddan kullanmak istedileriniz yapılır


        ' Registers the four views and both splitters under this form's Name so their layout is
        ' kept per user (KulKod) under LayoutPath.
        Dim lytSave As New SaveRestore(LayoutPath, KulKod)
        lytSave.EventObject(GridViewGelenBildirimler, Name)
        lytSave.EventObject(GridViewGelenBildirimlerKullanici, Name)
        lytSave.EventObject(GridViewGidenBildirimler, Name)
        lytSave.EventObject(GridViewGidenBildirimKullanicilar, Name)
        lytSave.EventObject(SplitContainerControl1, Name)
        lytSave.EventObject(SplitContainerControl2, Name)

        ' Fills the module lookups first; the user lookups below are then bound to DtKullanicilar.
        KaynakGetir()

        'Gelen
        secKullanici.DataSource = DtKullanicilar
        ' Both user lookups share DtKullanicilar and map a KULKOD value to its KULADI text, so
        ' grid columns holding user codes can display names.
        secKullanici.ValueMember = "KULKOD"
        secKullanici.DisplayMember = "KULADI"

        'Giden
        secKullanici2.DataSource = DtKullanicilar
        secKullanici2.ValueMember = "KULKOD"
        secKullanici2.DisplayMember = "KULADI"
    End Sub

    ''' <summary>
    ''' Builds the module lookup data from the Enums.Moduller enum. Each lookup gets its own table
    ''' whose ID column is the stored value and whose NAME column is the displayed text.
    ''' </summary>
    Public Sub KaynakGetir()
        Try
            'Gelen
            secKaynak.DataSource = con.EnumToDatatable(GetType(Enums.Moduller))
            secKaynak.ValueMember = "ID"
            secKaynak.DisplayMember = "NAME"

            ' The outgoing-tab lookup receives a separate table from a second EnumToDatatable call
            ' rather than sharing the first one.
            secKaynak2.DataSource = con.EnumToDatatable(GetType(Enums.Moduller))
            secKaynak2.ValueMember = "ID"
            secKaynak2.DisplayMember = "NAME"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmBildirimlerim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Incoming is loaded before outgoing, so both tabs hold data before the user switches
            ' between them.
            GelenBildirimleriGetir()
            GidenBildirimleriGetir()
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

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' Reloads only the list on the visible tab: index 0 is incoming and 1 is outgoing. Any
            ' other index does nothing.
            If XtraTabControl1.SelectedTabPageIndex = 0 Then
                GelenBildirimleriGetir()
            ElseIf XtraTabControl1.SelectedTabPageIndex = 1 Then
                GidenBildirimleriGetir()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "İşlemler"

    ''' <summary>
    ''' Loads one row per TBILDIRIMAKT assignment for the current user, with the notification's
    ''' details joined in. ID is the assignment's own key, which the mark-as-read update uses, and
    ''' BILDIRIMID is the notification key, which the focus handler and btnKaydaGit use.
    ''' </summary>
    Public Sub GelenBildirimleriGetir()
        Try
            ' Closing first means a call that arrives while another method still has Baglan open
            ' does not fail on Open.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' The LEFT JOIN keeps an assignment row even when its TBILDIRIM row is missing; the T2
            ' columns are then null. CHECKED is a constant false bit column. SirketName and
            ' MasterName are concatenated in as database names, and only the user code is passed
            ' as a parameter.
            Cmd.CommandText = "SELECT DISTINCT CAST(0 AS BIT) AS CHECKED ,T1.ID ,T1.BILDIRIMID, T2.MODUL, T2.KONU, T2.TIPI, T2.ACIKLAMA,T2.ICERIK, T2.KYTKOD, T2.KYTREFNO, T2.OLUSTURAN, T2.OLUSTURMATARIHI 
            FROM " & SirketName & "..TBILDIRIMAKT T1
            LEFT JOIN " & SirketName & "..TBILDIRIM T2 ON(T1.BILDIRIMID=T2.ID)
            WHERE KULKOD=@KULKOD"


            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@KULKOD", KulKod)

            Dim Sda As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Sda.Fill(Dt)

            GridControl4.DataSource = Dt

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists every recipient of one incoming notification. OKUMA_DURUMU is 'Okundu' only when
    ''' OKUNDU = 1, so 0 or NULL both give 'Okunmadı'.
    ''' </summary>
    Public Sub GelenBildirimKullanicilariGetir(bildirimId As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' The user detail table lives in the MasterName database. Both sides of the join are
            ' forced to Turkish_CI_AS, so codes from the two databases compare under one
            ' collation. Because the join is a LEFT JOIN, a recipient with no TKULDETAY row still
            ' appears, with a null KULADI.
            Cmd.CommandText = "SELECT T2.KULKOD, K.KULADI, T2.OKUNDU, T2.OKUNMATARIHI, CASE WHEN T2.OKUNDU = 1 THEN 'Okundu' ELSE 'Okunmadı' END AS OKUMA_DURUMU FROM " & SirketName & "..TBILDIRIM T1 INNER JOIN " & SirketName & "..TBILDIRIMAKT T2 ON T1.ID = T2.BILDIRIMID LEFT JOIN " & MasterName & "..TKULDETAY K ON T2.KULKOD COLLATE Turkish_CI_AS = K.KULKOD COLLATE Turkish_CI_AS WHERE T1.ID = @BILDIRIMID ORDER BY K.KULADI"


            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@BILDIRIMID", bildirimId)

            Dim Sda As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Sda.Fill(Dt)

            GridControl1.DataSource = Dt


        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the notifications created by the current user, newest first.
    ''' </summary>
    Public Sub GidenBildirimleriGetir()
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' T1.ID is aliased as BILDIRIMID so the outgoing focus handler and btnKaydaGit can
            ' read the same column name as on the incoming grid.
            Cmd.CommandText = "SELECT DISTINCT
                T1.ID AS BILDIRIMID, 
                T1.MODUL, 
                T1.KONU, 
                T1.TIPI, 
                T1.ICERIK, 
                T1.ACIKLAMA, 
                T1.KYTKOD, 
                T1.KYTREFNO, 
                T1.OLUSTURAN, 
                T1.OLUSTURMATARIHI 
                FROM  " & SirketName & "..TBILDIRIM T1 
                WHERE T1.OLUSTURAN = @KULKOD 
                ORDER BY T1.OLUSTURMATARIHI DESC"


            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@KULKOD", KulKod)

            Dim Sda As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Sda.Fill(Dt)

            GridControl2.DataSource = Dt

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Outgoing counterpart of GelenBildirimKullanicilariGetir. It filters on T2.BILDIRIMID rather
    ''' than T1.ID, which the inner join makes equivalent, and it fills GridControl3.
    ''' </summary>
    Public Sub GidenBildirimKullanicilariGetir(bildirimId As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' Only the TBILDIRIMAKT side of the join is given the Turkish_CI_AS collation here.
            Cmd.CommandText = "SELECT T2.KULKOD, K.KULADI, T2.OKUNDU, T2.OKUNMATARIHI, CASE WHEN T2.OKUNDU = 1 THEN 'Okundu' ELSE 'Okunmadı' END AS OKUMA_DURUMU FROM " & SirketName & "..TBILDIRIM T1 INNER JOIN " & SirketName & "..TBILDIRIMAKT T2 ON T1.ID = T2.BILDIRIMID LEFT JOIN " & MasterName & "..TKULDETAY K ON T2.KULKOD COLLATE Turkish_CI_AS = K.KULKOD  WHERE T2.BILDIRIMID = @BILDIRIMID ORDER BY K.KULADI"


            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@BILDIRIMID", bildirimId)

            Dim Sda As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Sda.Fill(Dt)

            GridControl3.DataSource = Dt

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

    Private Sub GridViewGelenBildirimler_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGelenBildirimler.FocusedRowChanged
        Try
            Dim gridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' A negative handle means no data row is focused, as with an empty list or a group
            ' row, so the recipient grid is left unchanged.
            If gridView Is Nothing OrElse gridView.FocusedRowHandle < 0 Then
                Return
            End If

            ' BILDIRIMID is the TBILDIRIM key. For example, focusing an assignment row with
            ' BILDIRIMID 42 lists every recipient of notification 42, not just this user.
            Dim bildirimId As Integer = CInt(gridView.GetFocusedRowCellValue("BILDIRIMID"))

            GelenBildirimKullanicilariGetir(bildirimId)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewGidenBildirimler_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGidenBildirimler.FocusedRowChanged
        Try
            Dim gridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If gridView Is Nothing OrElse gridView.FocusedRowHandle < 0 Then
                Return
            End If

            Dim bildirimId As Integer = CInt(gridView.GetFocusedRowCellValue("BILDIRIMID"))

            GidenBildirimKullanicilariGetir(bildirimId)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the selected incoming assignments as read. It acts only when the incoming tab (index
    ''' 0) is visible and the user answers OK to the confirmation.
    ''' </summary>
    Private Sub btnOkunduOlarakIsaretle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOkunduOlarakIsaretle.ItemClick
        Try
            If XtraTabControl1.SelectedTabPageIndex = 0 Then

                If Msg.Sor("İşaretlenen Bildirimler Okundu Olarak İşaretlensin Mi ?", False) = DialogResult.OK Then

                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If

                    Baglan.Open()


                    Dim Cmd As New SqlCommand
                    Cmd.Connection = Baglan

                    ' If no rows are selected the loop does nothing, but the Saved message is
                    ' still shown.
                    Dim selectedRows() As Integer = GridViewGelenBildirimler.GetSelectedRows()
                    For Each row As Integer In selectedRows
                        ' Reads the assignment ID, not BILDIRIMID, so only this user's
                        ' TBILDIRIMAKT row changes and other recipients of the same notification
                        ' keep their own read state.
                        Dim ID As Integer = CInt(GridViewGelenBildirimler.GetRowCellValue(row, "ID"))


                        ' One command is reused, and its parameters are cleared on every pass.
                        ' Each UPDATE runs on its own with no transaction, so if one row fails,
                        ' the rows already updated stay read and the Catch shows the error.
                        Cmd.CommandText = "UPDATE " & SirketName & "..TBILDIRIMAKT SET OKUNDU=@OKUNDU, OKUNMATARIHI=@OKUNMATARIHI WHERE ID=@ID"
                        Cmd.Parameters.Clear()
                        Cmd.Parameters.AddWithValue("@OKUNDU", 1)
                        ' The read date comes from the client clock (Now), not from the server.
                        Cmd.Parameters.AddWithValue("@OKUNMATARIHI", Now)
                        Cmd.Parameters.AddWithValue("@ID", ID)
                        Cmd.ExecuteNonQuery()
                    Next

                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If

                    Msg.Mesaj(Msg.Saved, False)

                End If

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The mark-as-read action is enabled only on the incoming tab, because outgoing rows have no
    ''' assignment ID for the current user.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            If XtraTabControl1.SelectedTabPageIndex = 0 Then
                btnOkunduOlarakIsaretle.Enabled = True
            ElseIf XtraTabControl1.SelectedTabPageIndex = 1 Then
                btnOkunduOlarakIsaretle.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the record a notification points to. It takes BILDIRIMID from the outgoing grid on tab
    ''' 1 and from the incoming grid otherwise, reloads that TBILDIRIM row and dispatches on its
    ''' MODUL value.
    ''' </summary>
    Private Sub btnKaydaGit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydaGit.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim cmd As New SqlCommand
            cmd.Connection = Baglan

            Dim num As Integer
            If XtraTabControl1.SelectedTabPageIndex = 1 Then
                num = CInt(GridViewGidenBildirimler.GetFocusedRowCellValue("BILDIRIMID"))
            Else
                num = CInt(GridViewGelenBildirimler.GetFocusedRowCellValue("BILDIRIMID"))
            End If
            cmd.CommandText = "SELECT * FROM " & SirketName & "..TBILDIRIM WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", num)

            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dt)
            If dt.Rows.Count > 0 Then

                ' A MODUL value with no matching Case opens nothing and shows no message. "Kayıt
                ' Bulunamadı" is shown only when the ID matches no row.
                Select Case CInt(dt.Rows(0)("MODUL"))
                    Case Enums.Moduller.Teklif
                        Dim frm As New ObredexMacTeklif.FrmTeklif
                        ' Teklif and SiparisSatinalma records are opened by the numeric KYTREFNO,
                        ' while CariKart and StkKart records are opened by the code in KYTKOD.
                        frm.Eski(CInt(dt.Rows(0)("KYTREFNO")))
                        frm.Show()
                    Case Enums.Moduller.CariKart
                        Dim frm As New ObredexCariForms.FrmCariKart(Enums.Moduller.CariKart, ObredexCariForms.FrmCariKart.PotType.Eski)
                        frm.Eski_carkart(CStr(dt.Rows(0)("KYTKOD")))
                        frm.Show()
                    Case Enums.Moduller.CrmAktivite
                        ' For CRM activities, KONU picks the module that is passed on. Teklif or
                        ' Siparis subjects pass CariKart, and Fatura or Sozlesme subjects pass
                        ' SiparisSatinalma. Any other KONU opens nothing.
                        If dt.Rows(0)("KONU") = Enums.CrmLogKonu.Teklif Or dt.Rows(0)("KONU") = Enums.CrmLogKonu.Siparis Then
                            ' The code argument is KYTKOD only when KYTREFNO is 0, and an empty
                            ' string otherwise. For example, KYTREFNO 0 with KYTKOD "C01" passes
                            ' "C01", while KYTREFNO 15 passes "".
                            Dim frm As New ObredexCrmForms.FrmAktivite(CInt(dt.Rows(0)("KYTREFNO")), CStr(If(dt.Rows(0)("KYTREFNO") = 0, dt.Rows(0)("KYTKOD"), "")), Enums.Moduller.CrmAktivite)
                            ' The activity form also needs KYTSIRANO, which comes from the SELECT
                            ' * row.
                            frm.Eski_teklifduz_activite(Enums.Moduller.CariKart, CInt(dt.Rows(0)("KYTREFNO")), CInt(dt.Rows(0)("KYTSIRANO")), CStr(If(dt.Rows(0)("KYTREFNO") = 0, dt.Rows(0)("KYTKOD"), "")))
                            frm.Show()
                        ElseIf dt.Rows(0)("KONU") = Enums.CrmLogKonu.Fatura Or dt.Rows(0)("KONU") = Enums.CrmLogKonu.Sozlesme Then
                            Dim frm As New ObredexCrmForms.FrmAktivite(CInt(dt.Rows(0)("KYTREFNO")), CStr(If(dt.Rows(0)("KYTREFNO") = 0, dt.Rows(0)("KYTKOD"), "")), Enums.Moduller.CrmAktivite)
                            frm.Eski_teklifduz_activite(Enums.Moduller.SiparisSatinalma, CInt(dt.Rows(0)("KYTREFNO")), CInt(dt.Rows(0)("KYTSIRANO")), CStr(If(dt.Rows(0)("KYTREFNO") = 0, dt.Rows(0)("KYTKOD"), "")))
                            frm.Show()
                        End If

                    Case Enums.Moduller.StkKart
                        Dim frm As New ObredexStokForms.FrmStkKart
                        frm.Eski_stok(CStr(dt.Rows(0)("KYTKOD")))
                        frm.Show()
                    Case Enums.Moduller.SiparisSatinalma
                        Dim frm As New ObredexSatinAlmaForms.FrmSatTalepGiris
                        frm.EskiSatinAlmaTalep(CInt(dt.Rows(0)("KYTREFNO")))
                        frm.Show()
                End Select
            Else
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub

#End Region

End Class
