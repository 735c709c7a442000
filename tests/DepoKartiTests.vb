Imports Xunit

''' <summary>FrmDepoKarti, the warehouse card, opened from the main menu.</summary>
Public Class DepoKartiTests
    Inherits EkranTesti

    Private ReadOnly F As Form

    Public Sub New()
        Temizle()
        F = Oturum.Ac("FrmDepoKarti")
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM DEPO WHERE DEPKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKHAR WHERE STKHARANADEPO LIKE 'ZQ%' OR STKHARKARDEPO LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM SIRKETLOG WHERE SIRLOGKYTKODU LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKFIYTIP WHERE STKFTFIYADI LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM OZELKOD WHERE OZKODKODU LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM BASLIKTAN WHERE BASKOD LIKE 'ZQ%'")
    End Sub

    Private Function Alan(ad As String) As Control
        Return Uye(Of Control)(F, ad)
    End Function

    Private Sub Yaz(ad As String, metin As String)
        Ekran.Yaz(Alan(ad), metin)
    End Sub

    Private Function Metin(ad As String) As String
        Dim c = Alan(ad)
        Return Ekran.Al(Function() c.Text)
    End Function

    Private Sub Bas(ad As String)
        Ekran.Tikla(Ekran.Bul(F, ad))
    End Sub

    ' The code typed into a new card is left: an existing code offers to open the card, Yes loads it.
    Private Sub KoduYazVeAc(kod As String)
        Yaz("txtdepokodu", kod)
        Ekran.Ayril(Alan("txtdepokodu"))
        Assert.Equal("Depo Kartı Bulundu Açmak İster Misiniz ...", Ekran.Cevapla("Yes"))
    End Sub

    Private Sub DepoEkle(kod As String, ad As String)
        Vt.Yap("INSERT INTO DEPO (DEPKOD, DEPADI, DEPADRES1, DEPOFIYATNO) VALUES (@p0, @p1, 'Adres', '')", kod, ad)
    End Sub

    ' Job: a new card is saved (with its log row), shown as "Eski Kart"; a new blank card then reopens it by its code.
    <Fact>
    Public Sub YeniKartKaydedilirVeTekrarAcilir()
        Yaz("txtdepokodu", "ZQD1")
        Yaz("txtdepoadi", "Ana Depo")
        Yaz("txtdepoadres1", "Sanayi Cad. 5")
        Yaz("txtdepotelefon", "0212 555 00 00")
        Yaz("txtdepoozkod2", "OZ2")
        Yaz("txtdepofiyat", "YAO")
        Bas("btnKaydet")
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Dim r = Vt.Tablo("SELECT * FROM DEPO WHERE DEPKOD='ZQD1'").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Ana Depo", "Sanayi Cad. 5", "0212 555 00 00", "OZ2", "YAO"},
                     {r("DEPADI").ToString, r("DEPADRES1").ToString, r("DEPTELEFON").ToString, r("DEPOZKOD2").ToString, r("DEPOFIYATNO").ToString})
        Assert.Equal(1, Vt.Say("SIRKETLOG", "SIRLOGKYTKODU='ZQD1'"))
        Assert.Equal("Eski Kart", Metin("durum"))
        Assert.True(Ekran.Al(Function() CBool(CallByName(Ekran.Bul(F, "btnSil"), "Enabled", CallType.Get))))

        Ekran.Tikla(Ekran.Bul(F, "btnYeni"))
        Assert.Equal({"", "", "Yeni Kart"}, {Metin("txtdepokodu"), Metin("txtdepoadi"), Metin("durum")})
        KoduYazVeAc("ZQD1")
        Assert.Equal({"Ana Depo", "Sanayi Cad. 5", "OZ2", "Eski Kart"},
                     {Metin("txtdepoadi"), Metin("txtdepoadres1"), Metin("txtdepoozkod2"), Metin("durum")})
    End Sub

    ' Job: editing a loaded card and saving with "Kaydet ve Yeni" replaces the row and clears the screen.
    <Fact>
    Public Sub KaydetVeYeniEskiKartiGunceller()
        DepoEkle("ZQD2", "Eski Ad")
        KoduYazVeAc("ZQD2")
        Yaz("txtdepoadi", "Yeni Ad")
        Bas("btnKaydetYeni")
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal("Yeni Ad", Vt.Deger("SELECT DEPADI FROM DEPO WHERE DEPKOD='ZQD2'"))
        Assert.Equal(1, Vt.Say("DEPO", "DEPKOD='ZQD2'"))
        Assert.Equal({"", "Yeni Kart"}, {Metin("txtdepokodu"), Metin("durum")})
    End Sub

    ' Save refuses, with its message and nothing written: no code, no name, a code over 40 characters, an unknown
    ' price number, a code already defined.
    <Theory>
    <InlineData("", "Ad", "", "Lütfen Depo Kodu Giriniz ...")>
    <InlineData("ZQD3", "", "", "Lütfen Depo Adı Giriniz ...")>
    <InlineData("ZQ345678901234567890123456789012345678901", "Ad", "", "Depo kodu Maximum 40 Karakter Olmalıdır...")>
    <InlineData("ZQD3", "Ad", "987", "Belirtmiş Olduğunuz Fiyat No Bulunamadı ...")>
    <InlineData("ZQDVAR", "Ad", "", "Belirtmiş Olduğunuz Depo Kodu Daha Önce Tanımlanmış." & vbCrLf & "Lütfen Geçerli Bir Kod Belirtiniz ...")>
    Public Sub KaydetmeKurallari(kod As String, ad As String, fiyatNo As String, mesaj As String)
        DepoEkle("ZQDVAR", "Var Olan")
        Dim once = Vt.Say("DEPO")
        ' the code last, so it is not left (leaving an existing code offers to open that card)
        Yaz("txtdepoadi", ad)
        Yaz("txtdepofiyat", fiyatNo)
        Yaz("txtdepokodu", kod)
        Bas("btnKaydet")
        Assert.Equal(mesaj.Replace(vbCrLf, vbLf), Ekran.Cevapla("OK").Replace(vbCrLf, vbLf))
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal(once, Vt.Say("DEPO"))
        Assert.Equal("Var Olan", Vt.Deger("SELECT DEPADI FROM DEPO WHERE DEPKOD='ZQDVAR'"))
    End Sub

    ' A code saved by another user while the save question is open is refused, and that card stays as it was.
    <Fact>
    Public Sub SoruAcikkenBaskasininKaydettigiKodYazilmaz()
        Yaz("txtdepoadi", "Benim")
        Yaz("txtdepokodu", "ZQD5")
        Bas("btnKaydet")
        Assert.NotNull(Ekran.MesajBekle())
        DepoEkle("ZQD5", "Başkasının")
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.StartsWith("Belirtmiş Olduğunuz Depo Kodu Daha Önce Tanımlanmış.", Ekran.Cevapla("OK"))
        Assert.Equal("Başkasının", Vt.Deger("SELECT DEPADI FROM DEPO WHERE DEPKOD='ZQD5'"))
    End Sub

    ' Job: a card never used in stock movements is deleted after confirmation, with its log rows; the screen clears.
    <Fact>
    Public Sub KartSilinir()
        DepoEkle("ZQD4", "Silinecek")
        Vt.Yap("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTKODU) VALUES (15, 1, 'ZQD4')")
        KoduYazVeAc("ZQD4")
        Bas("btnSil")
        Assert.Equal("Depo Kartını Silmek İstediğinizden Emin misiniz ...", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt silindi.", Ekran.Cevapla("OK"))
        Assert.Equal(0, Vt.Say("DEPO", "DEPKOD='ZQD4'"))
        Assert.Equal(0, Vt.Say("SIRKETLOG", "SIRLOGKYTKODU='ZQD4'"))
        Assert.Equal({"", "Yeni Kart"}, {Metin("txtdepokodu"), Metin("durum")})
    End Sub

    ' Delete is refused for a card used as the main or counter depot of a stock movement, and when No is answered.
    <Theory>
    <InlineData("STKHARANADEPO")>
    <InlineData("STKHARKARDEPO")>
    <InlineData("")>
    Public Sub SilmeKurallari(hareketAlani As String)
        DepoEkle("ZQD5", "Kalacak")
        If hareketAlani <> "" Then Vt.Yap("INSERT INTO STKHAR (" & hareketAlani & ") VALUES ('ZQD5')")
        KoduYazVeAc("ZQD5")
        Bas("btnSil")
        If hareketAlani <> "" Then
            Assert.Equal("Hareket Görmüş Depo Kartı Üzerinde Silme İşlemi Gerçekleştirilemez ...", Ekran.Cevapla("OK"))
        Else
            Ekran.Cevapla("No")
        End If
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal(1, Vt.Say("DEPO", "DEPKOD='ZQD5'"))
        Assert.Equal("Eski Kart", Metin("durum"))
    End Sub

    ' Job: first / previous / next / last walk the cards in code order; past the end says so.
    <Fact>
    Public Sub KartlarArasindaGezinme()
        For Each k In {"ZQN1", "ZQN2", "ZQN3"}
            DepoEkle(k, "Depo " & k)
        Next
        KoduYazVeAc("ZQN2")
        Ekran.Tikla(Ekran.Bul(F, "btnSonraki"))
        Assert.Equal({"ZQN3", "Depo ZQN3"}, {Metin("txtdepokodu"), Metin("txtdepoadi")})
        Bas("btnSonraki")
        Assert.Equal("Kayıt Bulunamadı ...", Ekran.Cevapla("OK"))
        Ekran.Tikla(Ekran.Bul(F, "btnOnceki"))
        Ekran.Tikla(Ekran.Bul(F, "btnOnceki"))
        Assert.Equal("ZQN1", Metin("txtdepokodu"))
        Ekran.Tikla(Ekran.Bul(F, "btnSon"))
        Assert.Equal("ZQN3", Metin("txtdepokodu"))
        Ekran.Tikla(Ekran.Bul(F, "btnIlk"))
        Assert.Equal(Vt.Deger("SELECT MIN(DEPKOD) FROM DEPO"), Metin("txtdepokodu"))
    End Sub

    ' Job: the list button and the code's first button open the depot list; a pick on an unsaved card asks first, Yes loads it.
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ListedenSecilenKartAcilir(listeDugmesi As Boolean)
        DepoEkle("ZQL1", "Liste Deposu")
        Yaz("txtdepoadi", "Yarım")
        If listeDugmesi Then
            Bas("btnList")
        Else
            Dim be = Uye(Of DevExpress.XtraEditors.ButtonEdit)(F, "txtdepokodu")
            Ekran.Yap(Sub() be.PerformClick(be.Properties.Buttons(0)))
        End If
        Dim l = Ekran.FormBekle(Of AllaRex.FrmListDepo)()
        Assert.NotNull(l)
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQL1")
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Başka kayıt açılsın mı?", Ekran.Cevapla("Yes"))
        Assert.Equal({"ZQL1", "Liste Deposu", "Eski Kart"}, {Metin("txtdepokodu"), Metin("txtdepoadi"), Metin("durum")})
    End Sub

    ' Job: the code's second button writes the code last logged for the depots into an empty code box.
    <Fact>
    Public Sub KodunIkinciDugmesiSonKoduYazar()
        Vt.Yap("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTKODU, SIRLOGILKTAR) VALUES (15, 1, 2, 'ZQSON', @p0)", New Date(2099, 1, 1))
        Dim be = Uye(Of DevExpress.XtraEditors.ButtonEdit)(F, "txtdepokodu")
        Ekran.Yap(Sub() be.PerformClick(be.Properties.Buttons(1)))
        Assert.Equal("ZQSON", Metin("txtdepokodu"))
    End Sub

    ' Job: the price-number and special-code boxes' buttons open their lists; the picked row's number / code goes into the box.
    <Theory>
    <InlineData("txtdepofiyat", "ZQ Depo", "9951")>
    <InlineData("txtdepoozkod1", "ZQOZ", "ZQOZ1")>
    <InlineData("txtdepoozkod4", "ZQOZ", "ZQOZ4")>
    Public Sub SecimListesiKutuyaYazar(kutu As String, ara As String, beklenen As String)
        Vt.Yap("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI, STKFTFIYACK, STKFTFIYTIPI) VALUES (9951, 'ZQ Depo Fiyatı', '', 2)")
        Vt.Yap("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU, OZKODACIKLAMA) VALUES (15, 1, 'ZQOZ1', 'Bir'), (15, 4, 'ZQOZ4', 'Dört')")
        Dim be = Uye(Of DevExpress.XtraEditors.ButtonEdit)(F, kutu)
        Ekran.Yap(Sub() be.PerformClick(be.Properties.Buttons(0)))
        Dim l = Ekran.ModalBekle()
        Assert.NotNull(l)
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), ara)
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Assert.Equal(beklenen, Metin(kutu))
    End Sub

    ' Job: record info of a loaded card shows who created it.
    <Fact>
    Public Sub KayitBilgisiOlusturaniGosterir()
        DepoEkle("ZQD6", "Bilgi")
        Vt.Yap("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTKODU, SIRLOGKYTREFNO, SIRLOGILKTAR, SIRLOGILKKULKOD, SIRLOGSONKULKOD) VALUES (15, 1, 1, 'ZQD6', 0, @p0, 'ADMIN', 'ADMIN')", New Date(2024, 3, 5))
        KoduYazVeAc("ZQD6")
        Bas("btnKayitBilgi")
        Dim k = Ekran.FormBekle(Of AllaRex.FrmKayitBilgi)()
        Assert.NotNull(k)
        Assert.Equal("ADMIN", Ekran.AlanMetni(k, "txtOlusKulKod"))
        Assert.Equal(New Date(2024, 3, 5), CDate(Ekran.Al(Function() Uye(Of DevExpress.XtraEditors.BaseEdit)(k, "txtOlusTar").EditValue)).Date)
    End Sub

    ' Job: on load the special-code and description captions come from the depot titles; undefined ones keep the default.
    <Fact>
    Public Sub BasliklarTanimlardanGelir()
        Vt.Yap("INSERT INTO BASLIKTAN (BASMODUL, BASKONU, BASITEMNO, BASKOD) VALUES (15, 11, 1, 'ZQ Bölge'), (15, 12, 3, 'ZQ Not')")
        Dim g = Oturum.Ac("FrmDepoKarti")
        Assert.Equal({"ZQ Bölge", "Özel Kod 2", "ZQ Not", "Açıklama 1"},
                     {Ekran.AlanMetni(g, "lblozkod1"), Ekran.AlanMetni(g, "lblozkod2"), Ekran.AlanMetni(g, "lblacik3"), Ekran.AlanMetni(g, "lblacik1")})
    End Sub

    ' Job: New on an unsaved card asks first: No keeps the typing, Yes clears the card.
    <Fact>
    Public Sub YeniKaydedilmemisKartiSorar()
        Yaz("txtdepoadi", "Yarım")
        Bas("btnYeni")
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?", Ekran.Cevapla("No"))
        Assert.Equal("Yarım", Metin("txtdepoadi"))
        Bas("btnYeni")
        Ekran.Cevapla("Yes")
        Assert.Equal({"", "Yeni Kart"}, {Metin("txtdepoadi"), Metin("durum")})
    End Sub
End Class
