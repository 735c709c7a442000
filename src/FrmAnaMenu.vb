Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Navigation
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

''' <summary>
''' The main window: a menu with one element per screen that nothing else opens. Each element
''' opens its screen with the arguments its code expects; at start the screens the user's profile
''' lists for start-up (TKULMENU, KONU = 2) are opened.
''' </summary>
Public Class FrmAnaMenu
    Dim Msg As New Obredex.Editors.Messages
    ''' <summary>
    ''' Keys are element names and values build a new form. The start-up rows from TKULMENU and the
    ''' profile screen's check both use these same keys.
    ''' </summary>
    ReadOnly Ekranlar As New Dictionary(Of String, Func(Of Form))

    Public Sub New()
        InitializeComponent()
        ' Groups are added to the accordion in call order, so the menu shows Kartlar, Tanımlar,
        ' Listeler, Araçlar in that order.
        Dim Grup = Function(baslik As String) As AccordionControlElement
                       Dim g As New AccordionControlElement With {.Text = baslik, .Name = "grp" & baslik, .Style = ElementStyle.Group}
                       AccordionMenu.Elements.Add(g)
                       Return g
                   End Function
        ' One string serves as the element's Name, the dictionary key and the EkranAc argument.
        ' Dictionary.Add throws on a repeated key, so a duplicate name here makes the constructor
        ' fail.
        Dim Ekle = Sub(g As AccordionControlElement, baslik As String, ad As String, olustur As Func(Of Form))
                       Dim el As New AccordionControlElement With {.Text = baslik, .Name = ad, .Style = ElementStyle.Item}
                       ' The handler captures this call's ad, so each element opens its own
                       ' screen. Each click builds a new form, so clicking twice opens two
                       ' windows.
                       AddHandler el.Click, Sub() EkranAc(ad)
                       g.Elements.Add(el)
                       Ekranlar.Add(ad, olustur)
                   End Sub

        Dim kart = Grup("Kartlar")
        Ekle(kart, "Depo Kartı", "FrmDepoKarti", Function() New FrmDepoKarti)
        Ekle(kart, "Hizmet Kartı", "FrmHizmetKarti", Function() New FrmHizmetKarti)
        Ekle(kart, "İşyeri Kartı", "FrmTanIsyeri", Function()
                                                       ' a blank new card, as FrmListIsyeri's "Yeni" opens it (yenisube sets "Yeni Kart")
                                                       Dim frm As New FrmTanIsyeri
                                                       frm.yenisube()
                                                       Return frm
                                                   End Function)
        Ekle(kart, "Taşıyıcı Kartı", "FrmTanimTasiyici", Function() New FrmTanimTasiyici)
        Ekle(kart, "İşletme Bilgileri", "FrmIsletmeBilgileri", Function() New FrmIsletmeBilgileri)

        Dim tanim = Grup("Tanımlar")
        Ekle(tanim, "Cari Grup Tanımları", "FrmTanimCarGrup", Function() New FrmTanimCarGrup)
        Ekle(tanim, "Cari Fiyat Tanımları", "FrmTanimCariFiyat", AddressOf CariFiyatAc)
        Ekle(tanim, "Çek Senet Pozisyonları", "FrmTanimCekSenPozisyon", Function() New FrmTanimCekSenPozisyon)
        Ekle(tanim, "Masraf Merkezleri", "FrmTanimMasMer", Function() New FrmTanimMasMer)
        Ekle(tanim, "Teslimat Tanımları", "FrmTanimTeslimat", Function() New FrmTanimTeslimat)
        Ekle(tanim, "Teslimat Tipleri", "FrmTanimTeslimatTip", Function() New FrmTanimTeslimatTip)
        Ekle(tanim, "Ödeme Tanımları", "FrmOdemeTan", Function() New FrmOdemeTan)
        ' One form class can sit under several keys: FrmListOdeme appears here with Tip.Tanim and
        ' again under Listeler with Tip.Liste.
        Ekle(tanim, "Ödeme Listesi Tanımları", "FrmListOdeme_Tanim", Function() New FrmListOdeme(FrmListOdeme.Tip.Tanim))
        Ekle(tanim, "Tevkifat Tanımları", "FrmListTevkifat_Tanim", Function() New FrmListTevkifat(FrmListTevkifat.Tip.Tanim))
        Ekle(tanim, "Kur Girişi", "FrmTanDovKur", Function() New FrmTanDovKur)
        Ekle(tanim, "Para Dönüşüm Birimleri", "FrmParaDonusumBirimleri", Function() New FrmParaDonusumBirimleri)
        Ekle(tanim, "GTİP Tanımları", "FrmTanGTIP", Function() New FrmTanGTIP)
        Ekle(tanim, "Path Tanımları", "FrmTanPath", Function() New FrmTanPath)
        ' The design screen gets a list of two entries, one for the Depo module and one for the
        ' Hizmet module.
        Ekle(tanim, "Dizayn Tanımları", "FrmTanimDizaynTip", Function() New FrmTanimDizaynTip(New List(Of FrmTanimDizaynTip.DesingList) From {
                 New FrmTanimDizaynTip.DesingList With {.Mdl = Moduller.Depo}, New FrmTanimDizaynTip.DesingList With {.Mdl = Moduller.Hizmet}}))
        For Each m In {Moduller.Stok, Moduller.Cari, Moduller.Fatura, Moduller.Irsaliye, Moduller.Siparis, Moduller.Banka, Moduller.Kasa, Moduller.CekSenet, Moduller.Muhasebe, Moduller.Uretim, Moduller.SatinAlma}
            ' Each lambda keeps its own mdl. For Stok this gives the key "FrmTanimFisTip_Stok",
            ' and that element builds FrmTanimFisTip(Moduller.Stok).
            Dim mdl = m
            Ekle(tanim, mdl.ToString & " Fiş Tipleri", "FrmTanimFisTip_" & mdl.ToString, Function() New FrmTanimFisTip(mdl))
            Ekle(tanim, mdl.ToString & " Genel Fiş Tipleri", "FrmTanimGenelFisTip_" & mdl.ToString, Function() New FrmTanimGenelFisTip(mdl))
        Next
        For Each m In {Moduller.Stok, Moduller.Cari, Moduller.Fatura, Moduller.Irsaliye, Moduller.Siparis, Moduller.Banka, Moduller.Kasa, Moduller.CekSenet, Moduller.Muhasebe, Moduller.Uretim, Moduller.Satinalma, Moduller.Teklif, Moduller.Depo, Moduller.Servis, Moduller.ServisTeklif}
            Dim mdl = m
            ' The second argument follows the caption: 1 for "Kart Detay Başlıkları" and 2 for
            ' "Fiş Detay Başlıkları". For Cari the keys are "FrmTanimDetay_Cari_1" and
            ' "FrmTanimDetay_Cari_2".
            Ekle(tanim, mdl.ToString & " Kart Detay Başlıkları", "FrmTanimDetay_" & mdl.ToString & "_1", Function() New FrmTanimDetay(mdl, 1))
            Ekle(tanim, mdl.ToString & " Fiş Detay Başlıkları", "FrmTanimDetay_" & mdl.ToString & "_2", Function() New FrmTanimDetay(mdl, 2))
        Next

        Dim liste = Grup("Listeler")
        Ekle(liste, "Araç Plakaları", "FrmListAracPlaka", Function() New FrmListAracPlaka(False))
        Ekle(liste, "Bölge Adresleri", "FrmListBolgeAdres", AddressOf BolgeAc)
        Ekle(liste, "Cari Fiyatları", "FrmListCarFiyat", Function() New FrmListCarFiyat)
        Ekle(liste, "Cari Grupları", "FrmListCarGrup", Function() New FrmListCarGrup)
        Ekle(liste, "Çek Senet Pozisyonları", "FrmListCekSen", Function() New FrmListCekSen)
        Ekle(liste, "Döviz Kurları", "FrmListDovizKurlari", Function() New FrmListDovizKurlari)
        ' Today is read when the element is clicked, not when the menu is built.
        Ekle(liste, "Döviz Kur Geçmişi", "FrmListDovKurGecmis", Function() New FrmListDovKurGecmis(Today))
        Ekle(liste, "Hizmetler", "FrmListHizmet", Function() New FrmListHizmet(False))
        Ekle(liste, "İstisnalar", "FrmListIstisna", Function() New FrmListIstisna(False))
        Ekle(liste, "İşyerleri", "FrmListIsyeri", Function() New FrmListIsyeri(False))
        Ekle(liste, "Kullanıcılar", "FrmListKulKart", Function() New FrmListKulKart)
        Ekle(liste, "Masraf Merkezleri", "FrmListMasMer", Function() New FrmListMasMer)
        Ekle(liste, "Muhasebe Sınıf Grupları", "FrmListMuhSinifGrup", Function() New FrmListMuhSınıfGrup)
        Ekle(liste, "Ödemeler", "FrmListOdeme", Function() New FrmListOdeme(FrmListOdeme.Tip.Liste))
        Ekle(liste, "Operatörler", "FrmListOperator", Function() New FrmListOperator)
        Ekle(liste, "Satıcılar", "FrmListSatici", Function() New FrmListSatici)
        Ekle(liste, "Şirketler", "FrmListSirket", Function() New FrmListSirket)
        Ekle(liste, "Sürücüler", "FrmListSurucu", Function() New FrmListSurucu(False))
        Ekle(liste, "Taşıyıcılar", "FrmListTasiyici", Function() New FrmListTasiyici(False))
        Ekle(liste, "Tevkifatlar", "FrmListTevkifat", Function() New FrmListTevkifat(FrmListTevkifat.Tip.Liste))
        Ekle(liste, "Vergi Daireleri", "FrmListVerdaire", Function() New FrmListVerdaire)

        Dim arac = Grup("Araçlar")
        For Each m In {Moduller.Cari, Moduller.Stok, Moduller.Hizmet, Moduller.Banka, Moduller.Kasa}
            Dim mdl = m
            Ekle(arac, mdl.ToString & " Kod Değişikliği", "FrmKodDegisiklik_" & mdl.ToString, Function() New FrmKodDegisiklik(mdl))
        Next
        ' mdl.ToString gives the enum member's name, so Hizmetler and BankaHesap produce keys like
        ' "FrmTopluKodDegisiklik_Hizmetler".
        For Each m In {Moduller.Stok, Moduller.Cari, Moduller.Hizmetler, Moduller.BankaHesap, Moduller.Kasa}
            Dim mdl = m
            Ekle(arac, mdl.ToString & " Toplu Kod Değişikliği", "FrmTopluKodDegisiklik_" & mdl.ToString, Function() New FrmTopluKodDegisiklik(mdl))
        Next
        Ekle(arac, "Ağırlık Hesaplama", "FrmAgirlikHesaplama", Function() New FrmAgirlikHesaplama)
        Ekle(arac, "Bildirimlerim", "FrmBildirimlerim", Function() New FrmBildirimlerim)
        Ekle(arac, "Profilim", "FrmProfil", AddressOf ProfilAc)
        Ekle(arac, "Lisans Bilgisi", "FrmLisansBilgisi", Function() New FrmLisansBilgisi)
        Ekle(arac, "Hakkında", "ObredexTechHakkinda", Function() New ObredexTechHakkinda)
    End Sub

    Private Function ProfilAc() As Form
        ' The profile screen gets the accordion and a predicate that is True only for names that
        ' are keys in Ekranlar.
        Dim frm As New FrmProfil With {.MenuKontrol = AccordionMenu, .AcilistaAcilabilir = Function(ad) Ekranlar.ContainsKey(ad)}
        ' The current user's profile is loaded before the form is returned and shown.
        frm.EskiProfil(Islemler.KulKod)
        Return frm
    End Function

    ''' <summary>
    ''' A saved price list picked from the list opens with its rows and its code, name and description in the header,
    ''' so a save keeps them; with no pick a blank new list opens.
    ''' </summary>
    Private Function CariFiyatAc() As Form
        ' The picker is disposed when the Using block ends. Only its first result's values are
        ' copied into the new form.
        Using lst As New FrmListCarFiyat
            If lst.ShowDialog() = DialogResult.OK Then
                Dim frm As New FrmTanimCariFiyat(lst.Result(0).FiyKod)
                frm.txtGrupKodu.Text = lst.Result(0).FiyKod
                frm.txtGrupAdi.Text = lst.Result(0).FiyAd
                frm.txtGrupAciklamasi.Text = lst.Result(0).FiyAciklama
                Return frm
            End If
        End Using
        Dim yeni As New FrmTanimCariFiyat
        ' Yeni is deferred to the form's Load event, which fires when EkranAc shows the form.
        AddHandler yeni.Load, Sub() yeni.Yeni()
        Return yeni
    End Function

    ''' <summary>The region lists: picking a country opens its provinces, picking a province its districts.</summary>
    Private Function BolgeAc() As Form
        Using ulke As New FrmListBolgeAdres
            ' Cancelling the country list, or the province list below, returns Nothing, and
            ' EkranAc then shows nothing.
            If ulke.ShowDialog() <> DialogResult.OK Then Return Nothing
            Using il As New FrmListBolgeAdres(ulke.Result(0).BolgeUlke, FrmListBolgeAdres.Bolge.Il)
                If il.ShowDialog() <> DialogResult.OK Then Return Nothing
                ' Only the district list is returned to be shown modeless. The country and
                ' province dialogs are disposed on the way out.
                Return New FrmListBolgeAdres(il.Result(0).BolgeIl, FrmListBolgeAdres.Bolge.Ilce)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A factory can first run modal pickers, as CariFiyatAc and BolgeAc do. An unknown name makes
    ''' the dictionary lookup throw KeyNotFoundException. That error, and any error from building or
    ''' showing the form, goes to Msg.Hata and Nothing is returned.
    ''' </summary>
    Public Function EkranAc(ad As String) As Form
        Try
            Dim frm As Form = Ekranlar(ad)()
            If frm Is Nothing Then Return Nothing
            frm.Show()
            Return frm
        Catch ex As Exception
            Msg.Hata(ex)
            Return Nothing
        End Try
    End Function

    Private Sub FrmAnaMenu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' The query runs on the connection opened in OturumAc. KONU=2 rows are read in MENUID
            ' order, so start-up screens open in that order.
            Using komut As New SqlCommand("SELECT NAME FROM " & Islemler.MasterName & "..TKULMENU WHERE KULKOD=@KulKod AND KONU=2 ORDER BY MENUID", Islemler.Command.Connection)
                komut.Parameters.AddWithValue("@KulKod", Islemler.KulKod)
                Dim dt As New DataTable
                Using da As New SqlDataAdapter(komut)
                    ' The whole result is filled into a table first, so no reader is left open on
                    ' the shared connection while screens are built.
                    da.Fill(dt)
                End Using
                For Each satir As DataRow In dt.Rows
                    ' Names are trimmed before lookup, and names missing from Ekranlar are skipped
                    ' without a message. Each EkranAc catches its own errors, so one failing
                    ' screen does not stop the others, and a repeated row opens that screen twice.
                    If Ekranlar.ContainsKey(satir("NAME").ToString.Trim) Then EkranAc(satir("NAME").ToString.Trim)
                Next
            End Using
        Catch ex As Exception
            ' If the query fails, the error is shown and the menu stays usable. Only the start-up
            ' screens are skipped.
            Msg.Hata(ex)
        End Try
    End Sub
End Class
