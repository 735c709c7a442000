Imports AllaRex
Imports Xunit

''' <summary>FrmHizmetKarti (service card, HIZMET) with its list FrmListHizmet and FrmKayitBilgi.</summary>
Public Class HizmetKartiTests
    Inherits EkranTesti

    ''' <summary>
    ''' Cleanup runs before every fact, so rows left by an earlier failed run are removed first.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' Every table these tests write to is cleared of keys starting with ZQW1. Every test row uses
    ''' that prefix for its code, account, log key, special code, unit, currency or title, so these
    ''' deletes remove all of them.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM HIZMET WHERE HIZKOD LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM MUHHESAP WHERE MUHKOD LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM SIRKETLOG WHERE SIRLOGKYTKODU LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM OZELKOD WHERE OZKODKODU LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM STKBIRIM WHERE STKBIRIMKOD LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTUR WHERE DOVTURKOD LIKE 'ZQW1%'")
        Vt.Yap("DELETE FROM BASLIKTAN WHERE BASKOD LIKE 'ZQW1%'")
    End Sub

    ''' <summary>
    ''' Inserts a service with barcode B1, the account codes ZQW1MAL and ZQW1YAN, and 7 in
    ''' HIZGENISK5. Tests that edit such a card check these values afterwards, for example the 7
    ''' after a rename or the B1 through the list's result.
    ''' </summary>
    Private Shared Sub Hizmet(kod As String, ad As String)
        Vt.Yap("INSERT INTO HIZMET (HIZKOD, HIZADI, HIZBARKOD, HIZMALMUHKOD, HIZYANMUHKOD, HIZGENISK5) VALUES (@p0, @p1, 'B1', 'ZQW1MAL', 'ZQW1YAN', 7)", kod, ad)
    End Sub

    ' Moves the focus to another editor (Ekran.Ayril stays inside a ButtonEdit: its next control is its own box).
    Private Shared Sub Odakla(f As Form, ad As String)
        Ekran.Yap(Sub() Uye(Of Control)(f, ad).Focus())
    End Sub

    ''' <summary>
    ''' The default button is the plain save. btnKaydetYeni is passed where the card should be blank
    ''' after saving, as the empty code box checked in KaydetUyarilari shows.
    ''' </summary>
    Private Shared Sub Kaydet(f As Form, Optional dugme As String = "btnKaydet")
        Ekran.Tikla(Uye(Of Object)(f, dugme))
    End Sub

    <Fact>
    Public Sub YeniKartKaydedilirVeKodlaYenidenAcilir()
        Dim f = Oturum.Ac("FrmHizmetKarti")
        Ekran.AlanlaraYaz(f, "txthizkod", "ZQW1A", "txthizadi", "Danışmanlık", "txtbarkod", "869", "txtmaliyetmuhkod", "ZQW1MAL",
            "txtyansitmamuhkod", "ZQW1YAN", "txtIskYuz5", "5", "txtIskYuz4", "4")
        ' The price 12.5 times the factor 4 gives the 50 shown in txtTutar before any save, and
        ' the same 50 must be stored in HIZFIYTUTAR.
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.CalcEdit)(f, "txtFiyat").EditValue = 12.5D)
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.CalcEdit)(f, "txtKatsayi").EditValue = 4D)
        Assert.Equal(50D, CDec(Ekran.Al(Function() Uye(Of DevExpress.XtraEditors.BaseEdit)(f, "txtTutar").EditValue)))
        Kaydet(f)
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Dim r = Vt.Tablo("SELECT * FROM HIZMET WHERE HIZKOD='ZQW1A'").Rows(0)
        Assert.Equal("Danışmanlık", r("HIZADI"))
        Assert.Equal("ZQW1MAL", r("HIZMALMUHKOD"))
        Assert.Equal(5D, CDec(r("HIZGENISK5")))
        Assert.Equal(50D, CDec(r("HIZFIYTUTAR")))
        ' Saving a new card writes one SIRKETLOG row for module 41 under the card's code.
        Assert.Equal(1, Vt.Say("SIRKETLOG", "SIRLOGKYTKODU='ZQW1A' AND SIRLOGMODUL=41"))
        Ekran.Kapat(f)

        ' A new screen: the typed code of an existing card offers to open it.
        f = Oturum.Ac("FrmHizmetKarti")
        ' Only the code is typed on a new screen. Moving the focus to the name box is what offers
        ' to open the stored card, and Yes loads its name, both account codes and the status "Eski
        ' Kart".
        Ekran.AlanlaraYaz(f, "txthizkod", "ZQW1A")
        Odakla(f, "txthizadi")
        Assert.Contains("Hizmet Kartı Bulundu", Ekran.Cevapla("Yes"))
        Assert.Equal("Danışmanlık", Ekran.AlanMetni(f, "txthizadi"))
        Assert.Equal("ZQW1MAL", Ekran.AlanMetni(f, "txtmaliyetmuhkod"))
        Assert.Equal("ZQW1YAN", Ekran.AlanMetni(f, "txtyansitmamuhkod"))
        Assert.Equal("Eski Kart", Ekran.AlanMetni(f, "durum"))
    End Sub

    <Fact>
    Public Sub KaydetUyarilari()
        ' ZQW1B exists beforehand so that the final save meets the duplicate-code rule. Account
        ' ZQW1 600 has the sub-account ZQW1 600 01, so only the sub-account is accepted.
        Hizmet("ZQW1B", "Var")
        Vt.Yap("INSERT INTO MUHHESAP (MUHKOD, MUHADI) VALUES ('ZQW1 600', 'Üst'), ('ZQW1 600 01', 'Alt')")
        Dim f = Oturum.Ac("FrmHizmetKarti")
        ' Each check is reached by filling the field the previous message asked for: code, then
        ' name, then account code. The empty-field messages come before any confirmation, while
        ' the account messages come only after Yes.
        Kaydet(f)
        Assert.Contains("Lütfen Hizmet Kodu Belirtiniz", Ekran.Cevapla("OK"))
        Ekran.AlanlaraYaz(f, "txthizkod", "ZQW1C")
        Kaydet(f)
        Assert.Contains("Lütfen Hizmet Adı Giriniz", Ekran.Cevapla("OK"))
        Ekran.AlanlaraYaz(f, "txthizadi", "Yeni", "txtmuhkod", "ZQW1 999")
        Kaydet(f)
        Ekran.Cevapla("Yes")
        Assert.Contains("ZQW1 999 Nolu Muhasebe Hesabı Tabloda Bulunamadı", Ekran.Cevapla("OK"))
        Ekran.AlanlaraYaz(f, "txtmuhkod", "ZQW1 600")
        Kaydet(f)
        Ekran.Cevapla("Yes")
        Assert.Contains("ZQW1 600 Nolu Muhasebe Hesabının Alt Seviyesi Mevcut", Ekran.Cevapla("OK"))
        Ekran.AlanlaraYaz(f, "txtmuhkod", "ZQW1 600 01")
        ' The save with btnKaydetYeni stores ZQW1 600 01 as the account and leaves the code box
        ' empty for the next card.
        Kaydet(f, "btnKaydetYeni")
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal("ZQW1 600 01", Vt.Deger("SELECT HIZMUHKOD FROM HIZMET WHERE HIZKOD='ZQW1C'"))
        Assert.Equal("", Ekran.AlanMetni(f, "txthizkod"))
        ' The code typed last and saved with F2 (leaving the box would offer to open the card).
        Ekran.AlanlaraYaz(f, "txthizadi", "İkinci", "txthizkod", "ZQW1B")
        Kaydet(f)
        Ekran.Cevapla("Yes")
        ' The duplicate code is refused after the confirmation, and the earlier card keeps its
        ' name "Var".
        Assert.Contains("Daha Önce Tanımlanmış", Ekran.Cevapla("OK"))
        Assert.Equal("Var", Vt.Deger("SELECT HIZADI FROM HIZMET WHERE HIZKOD='ZQW1B'"))
    End Sub

    <Fact>
    Public Sub ListedenSecilenKartAcilirDegistirilirVeSilinir()
        Hizmet("ZQW1D", "Bakım Hizmeti")
        Hizmet("ZQW1E", "Kurulum")
        Dim f = Oturum.Ac("FrmHizmetKarti")
        Ekran.Tikla(Uye(Of Object)(f, "btnList"))
        Dim l = Ekran.FormBekle(Of FrmListHizmet)()
        ' The pattern ZQW1*Bakım matches only ZQW1D, so the list grid shows one row. ZQW1E is
        ' inserted so that btnSonraki has a card to move to.
        Ekran.Yaz(Uye(Of Control)(l, "txtara"), "ZQW1*Bakım")
        Dim grid = Uye(Of DevExpress.XtraGrid.GridControl)(l, "GridControl1")
        Assert.Equal(1, Ekran.Al(Function() Uye(Of DevExpress.XtraGrid.Views.Grid.GridView)(l, "GridViewHizList").DataRowCount))
        ' A double-click loads the picked card into the open screen, and the list's Result still
        ' holds that row, whose barcode is B1.
        Ekran.CiftTikla(grid)
        Assert.Equal("ZQW1D", Ekran.AlanMetni(f, "txthizkod"))
        Assert.Equal("B1", Ekran.Al(Function() l.Result(0).HizBarkod))

        Ekran.AlanlaraYaz(f, "txthizadi", "Bakım Onarım")
        Kaydet(f)
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal("Bakım Onarım", Vt.Deger("SELECT HIZADI FROM HIZMET WHERE HIZKOD='ZQW1D'"))
        ' HIZGENISK5 was not edited here, so its 7 must survive the save of the new name.
        Assert.Equal(7D, CDec(Vt.Deger("SELECT HIZGENISK5 FROM HIZMET WHERE HIZKOD='ZQW1D'")))

        ' From ZQW1D, btnSonraki opens ZQW1E. Deleting it leaves the screen on a new card.
        Ekran.Tikla(Uye(Of Object)(f, "btnSonraki"))
        Assert.Equal("ZQW1E", Ekran.AlanMetni(f, "txthizkod"))
        Ekran.Tikla(Uye(Of Object)(f, "btnSil"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal(0, Vt.Say("HIZMET", "HIZKOD='ZQW1E'"))
        Assert.Equal("Yeni Kart", Ekran.AlanMetni(f, "durum"))
    End Sub

    ' Presses an editor's button; the pick-list it opens gets the search text and a double-click.
    Private Shared Sub Sec(f As Form, alan As String, dugme As Integer, ara As String)
        ' The pick-list is taken as whatever modal form the button opens, so this one helper
        ' serves every picker on the card.
        Dim be = Uye(Of DevExpress.XtraEditors.ButtonEdit)(f, alan)
        Ekran.Yap(Sub() be.PerformClick(be.Properties.Buttons(dugme)))
        Dim l = Ekran.ModalBekle()
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), ara)
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
    End Sub

    <Fact>
    Public Sub SecimListeleriKartaYazar()
        Vt.Yap("INSERT INTO MUHHESAP (MUHKOD, MUHADI) VALUES ('ZQW1 770', 'Gider')")
        ' Both special codes match the search ZQW1, yet txtozkod2 must receive ZQW1OZ2, so its
        ' list offers only subject 2 of module 41.
        Vt.Yap("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU, OZKODACIKLAMA) VALUES (41, 2, 'ZQW1OZ2', 'İki'), (41, 3, 'ZQW1OZ3', 'Üç')")
        Vt.Yap("INSERT INTO STKBIRIM (STKBIRIMKOD, STKBIRIMAD) VALUES ('ZQW1SA', 'Saat')")
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI) VALUES (901, 'ZQW1D', 'Deneme Doları')")
        Vt.Yap("INSERT INTO ERPMASTER..DOVTUR (DOVTURSNO, DOVTURKOD, DOVTURADI) VALUES (901, 'ZQW1T', 'Deneme Kuru')")
        Dim f = Oturum.Ac("FrmHizmetKarti")
        ' The search "ZQW1 7" narrows the accounts to ZQW1 770.
        Sec(f, "txtyansitmamuhkod", 0, "ZQW1 7")
        Sec(f, "txtozkod2", 0, "ZQW1")
        Sec(f, "txtbirim", 0, "ZQW1")
        Sec(f, "txtDovKod", 0, "ZQW1")
        Sec(f, "txtDovTur", 0, "ZQW1")
        Assert.Equal("ZQW1 770", Ekran.AlanMetni(f, "txtyansitmamuhkod"))
        Assert.Equal("ZQW1OZ2", Ekran.AlanMetni(f, "txtozkod2"))
        Assert.Equal("ZQW1SA", Ekran.AlanMetni(f, "txtbirim"))
        Assert.Equal("ZQW1D", Ekran.AlanMetni(f, "txtDovKod"))
        Assert.Equal("ZQW1T", Ekran.AlanMetni(f, "txtDovTur"))
    End Sub

    <Fact>
    Public Sub KodunIkinciDugmesiSonGirilenKoduYazar()
        ' A module-41 log row whose dates lie far ahead. The code box's second button (index 1)
        ' must write this row's code ZQW1SON.
        Vt.Yap("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTKODU, SIRLOGKYTREFNO, SIRLOGILKTAR, SIRLOGSONTAR) VALUES (41, 1, 1, 'ZQW1SON', 0, @p0, @p0)", New Date(2099, 1, 1))
        Dim f = Oturum.Ac("FrmHizmetKarti")
        Dim be = Uye(Of DevExpress.XtraEditors.ButtonEdit)(f, "txthizkod")
        Ekran.Yap(Sub() be.PerformClick(be.Properties.Buttons(1)))
        Assert.Equal("ZQW1SON", Ekran.AlanMetni(f, "txthizkod"))
    End Sub

    <Fact>
    Public Sub KayitBilgisiKaydedenKullaniciyiGosterir()
        Hizmet("ZQW1F", "Log")
        ' The log names ADMIN as creator and ZQYOK as last editor. The info form must show the
        ' code ADMIN with the name Yönetici and the editor code ZQYOK, and only the date part of
        ' the creation time is compared.
        Vt.Yap("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTKODU, SIRLOGKYTREFNO, SIRLOGILKTAR, SIRLOGILKKULKOD, SIRLOGSONTAR, SIRLOGSONKULKOD) VALUES (41, 1, 1, 'ZQW1F', 0, @p0, 'ADMIN', @p1, 'ZQYOK')",
               New Date(2024, 3, 5, 10, 0, 0), New Date(2025, 1, 2, 11, 0, 0))
        Dim f = Oturum.Ac("FrmHizmetKarti")
        ' eski_hizmet loads the card straight into the form without going through the list.
        Ekran.Yap(Sub() CType(f, FrmHizmetKarti).eski_hizmet("ZQW1F"))
        Ekran.Tikla(Uye(Of Object)(f, "btnKayitBilgi"))
        Dim k = Ekran.FormBekle(Of FrmKayitBilgi)()
        Assert.NotNull(k)
        Assert.Equal("ADMIN", Ekran.AlanMetni(k, "txtOlusKulKod"))
        Assert.Equal("Yönetici", Ekran.AlanMetni(k, "txtOlusKulAdi"))
        Assert.Equal("ZQYOK", Ekran.AlanMetni(k, "txtGünKulKod"))
        Assert.Equal(New Date(2024, 3, 5), CDate(Ekran.Al(Function() Uye(Of DevExpress.XtraEditors.BaseEdit)(k, "txtOlusTar").EditValue)).Date)
    End Sub

    ' Job: the code's first button opens the service list; a pick on an unsaved card asks first, Yes loads the card.
    <Fact>
    Public Sub KodunIlkDugmesiListedenKartAcar()
        Hizmet("ZQW1G", "Kod Listesi")
        Dim f = Oturum.Ac("FrmHizmetKarti")
        ' A typed name makes the card unsaved, so picking a code from the list first asks whether
        ' to open another record.
        Ekran.AlanlaraYaz(f, "txthizadi", "Yarım")
        Sec(f, "txthizkod", 0, "ZQW1G")
        Assert.Contains("Başka kayıt açılsın mı?", Ekran.Cevapla("Yes"))
        Assert.Equal({"ZQW1G", "Kod Listesi", "Eski Kart"}, {Ekran.AlanMetni(f, "txthizkod"), Ekran.AlanMetni(f, "txthizadi"), Ekran.AlanMetni(f, "durum")})
    End Sub

    ' Job: leaving an account code box cleans the three account codes (odd characters dropped, separators one space).
    <Fact>
    Public Sub MuhasebeKodlariCikistaTemizlenir()
        Dim f = Oturum.Ac("FrmHizmetKarti")
        ' For example, "ZQW1.600--01#" becomes "ZQW1 600 01": the dot and the double dash each
        ' turn into one space and # is dropped. " ZQW1/770* " becomes "ZQW1 770".
        Ekran.AlanlaraYaz(f, "txtmuhkod", "ZQW1.600--01#", "txtmaliyetmuhkod", " ZQW1/770* ")
        Odakla(f, "txthizadi")
        Assert.Equal("ZQW1 600 01", Ekran.AlanMetni(f, "txtmuhkod"))
        Assert.Equal("ZQW1 770", Ekran.AlanMetni(f, "txtmaliyetmuhkod"))
    End Sub

    ' Job: on load the detail and description captions come from the service titles; undefined ones keep the default.
    <Fact>
    Public Sub BasliklarTanimlardanGelir()
        ' Module-41 titles: subject 13 item 2 sets LabelControl11 and subject 14 item 5 sets
        ' LabelControl9. LabelControl12 and LabelControl8 have no title row and keep Detay 3 and
        ' Bilgi 1.
        Vt.Yap("INSERT INTO BASLIKTAN (BASMODUL, BASKONU, BASITEMNO, BASKOD) VALUES (41, 13, 2, 'ZQW1 Süre'), (41, 14, 5, 'ZQW1 Grup')")
        Dim f = Oturum.Ac("FrmHizmetKarti")
        Assert.Equal({"ZQW1 Süre", "Detay 3", "ZQW1 Grup", "Bilgi 1"},
                     {Ekran.AlanMetni(f, "LabelControl11"), Ekran.AlanMetni(f, "LabelControl12"), Ekran.AlanMetni(f, "LabelControl9"), Ekran.AlanMetni(f, "LabelControl8")})
    End Sub

    ' Job: the service list opened from the main window (a list, not a picker) opens the row's card on a double-click and on Düzenle.
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ListeSatirinKartiniAcar(ciftTik As Boolean)
        Hizmet("ZQW1H", "Listeden Açılan")
        Dim l = Oturum.Ac("FrmListHizmet")
        Ekran.Yaz(Uye(Of Control)(l, "txtara"), "ZQW1H")
        ' Both the double-click and Düzenle must open the card as a separate form, found by its
        ' type and filled from the stored row.
        If ciftTik Then
            Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Else
            Ekran.Tikla(Uye(Of Object)(l, "btnDuzenle"))
        End If
        Dim f = Ekran.FormBekle(Of FrmHizmetKarti)()
        Assert.NotNull(f)
        Assert.Equal({"ZQW1H", "Listeden Açılan", "Eski Kart"}, {Ekran.AlanMetni(f, "txthizkod"), Ekran.AlanMetni(f, "txthizadi"), Ekran.AlanMetni(f, "durum")})
    End Sub

    ' Job: Yeni on the service list opens a blank new card.
    <Fact>
    Public Sub ListeYeniBosKartAcar()
        Dim l = Oturum.Ac("FrmListHizmet")
        Ekran.Tikla(Uye(Of Object)(l, "btnYeni"))
        Dim f = Ekran.FormBekle(Of FrmHizmetKarti)()
        Assert.NotNull(f)
        ' A card opened by Yeni has an empty code and name and the status "Yeni Kart".
        Assert.Equal({"", "", "Yeni Kart"}, {Ekran.AlanMetni(f, "txthizkod"), Ekran.AlanMetni(f, "txthizadi"), Ekran.AlanMetni(f, "durum")})
    End Sub
End Class
