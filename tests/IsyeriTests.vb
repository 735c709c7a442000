Imports AllaRex
Imports Xunit

''' <summary>FrmTanIsyeri (workplace card, ISYKART) and its list FrmListIsyeri.</summary>
Public Class IsyeriTests
    Inherits EkranTesti

    ''' <summary>
    ''' Cleanup runs before every fact.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM ISYKART WHERE ISYKOD LIKE 'ZQW1%'")
    End Sub

    ''' <summary>
    ''' Inserts a workplace with fixed second title, registry number, authorised person and tax
    ''' office, plus the level from seviye (default 0). KaydetUyarilari passes -1 for a card below
    ''' the user's level.
    ''' </summary>
    Private Shared Sub Isyeri(kod As String, unvan As String, Optional seviye As Integer = 0)
        Vt.Yap("INSERT INTO ISYKART (ISYKOD, ISYUNVAN, ISYUNVAN2, ISYSICILNO, ISYYETKILI, ISYVERDAIREKODU, ISYVERDAIREADI, ISYSEVNO) VALUES (@p0, @p1, 'U2', 'S1', 'Y1', 'V1', 'Vergi', @p2)", kod, unvan, seviye)
    End Sub

    <Fact>
    Public Sub YeniIsyeriKaydedilirListedenAcilipGuncellenir()
        Dim f = Oturum.Ac("FrmTanIsyeri")
        ' A fresh screen shows "Yeni Kart". After the save below, the same screen shows "Eski
        ' Kart".
        Assert.Equal("Yeni Kart", Ekran.AlanMetni(f, "txtDurum"))
        Ekran.AlanlaraYaz(f, "txtIsyeriKodu", "ZQW1A", "txtIsyeriUnvani", "Merkez Şube", "txtIsyeriUnvani2", "Ltd", "txtIsyeriSicilNo", "123",
            "txtIsyeriYetkili2", "Ayşe", "txtIsyeriVergiDairesiKodu", "034", "txtIsyeriVergiDairesiAdi", "Kadıköy", "txtIsyeriOzelKod3", "OZ3")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Dim r = Vt.Tablo("SELECT * FROM ISYKART WHERE ISYKOD='ZQW1A'").Rows(0)
        Assert.Equal("Merkez Şube", r("ISYUNVAN"))
        Assert.Equal("Ayşe", r("ISYYETKILI2"))
        Assert.Equal("OZ3", r("ISYOZKOD3"))
        Assert.Equal("Eski Kart", Ekran.AlanMetni(f, "txtDurum"))
        Ekran.Kapat(f)

        Isyeri("ZQW1B", "Depo Şube")
        f = Oturum.Ac("FrmTanIsyeri")
        Ekran.Tikla(Uye(Of Object)(f, "btnListe"))
        Dim l = Ekran.FormBekle(Of FrmListIsyeri)()
        ' The pattern ZQW1*Depo leaves one row, ZQW1B. A double-click loads it into the card
        ' screen that opened the list.
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQW1*Depo")
        Assert.Equal(1, Ekran.Al(Function() Uye(Of DevExpress.XtraGrid.Views.Grid.GridView)(l, "GridViewIsyeriList").DataRowCount))
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Assert.Equal("ZQW1B", Ekran.AlanMetni(f, "txtIsyeriKodu"))
        Assert.Equal("Vergi", Ekran.AlanMetni(f, "txtIsyeriVergiDairesiAdi"))
        Ekran.AlanlaraYaz(f, "txtIsyeriUnvani3", "Üçüncü")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal("Üçüncü", Vt.Deger("SELECT ISYUNVAN3 FROM ISYKART WHERE ISYKOD='ZQW1B'"))
        ' Saving an opened card updates its row rather than adding a second one with the same
        ' code.
        Assert.Equal(1, Vt.Say("ISYKART", "ISYKOD='ZQW1B'"))
    End Sub

    <Fact>
    Public Sub KaydetUyarilari()
        Dim f = Oturum.Ac("FrmTanIsyeri")
        ' a code of only spaces counts as none
        Ekran.AlanlaraYaz(f, "txtIsyeriKodu", "   ")
        ' Each step puts ZQW1C into the field named by the previous message and saves again. The
        ' next message must name the following required field, ending with the tax office name.
        For Each adim In {({"", "İş Yeri Kodu"}), ({"txtIsyeriKodu", "Ünvanını"}), ({"txtIsyeriUnvani", "Ünvanı 2"}), ({"txtIsyeriUnvani2", "Sicil No"}),
                          ({"txtIsyeriSicilNo", "İçin Yetkili"}), ({"txtIsyeriYetkili3", "Vergi Dairesi Kodunu"}), ({"txtIsyeriVergiDairesiKodu", "Vergi Dairesinin Adını"})}
            If adim(0) <> "" Then Ekran.AlanlaraYaz(f, adim(0), "ZQW1C")
            Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
            Assert.Contains(adim(1), Ekran.Cevapla("OK"))
        Next
        ' None of the refused saves stored the code.
        Assert.Equal(0, Vt.Say("ISYKART", "ISYKOD='ZQW1C'"))

        ' A card of a level below the user's own is not saved.
        Isyeri("ZQW1D", "Alt Seviye", -1)
        ' eski loads ZQW1D straight into the open form. The refusal must mention "seviye" in any
        ' letter case, and the stored title stays unchanged.
        Ekran.Yap(Sub() CType(f, FrmTanIsyeri).eski("ZQW1D"))
        Ekran.AlanlaraYaz(f, "txtIsyeriUnvani", "Değişti")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Contains("seviye", Ekran.Cevapla("OK").ToLowerInvariant())
        Assert.Equal("Alt Seviye", Vt.Deger("SELECT ISYUNVAN FROM ISYKART WHERE ISYKOD='ZQW1D'"))
    End Sub

    <Fact>
    Public Sub YeniKartDegisiklikVarkenSorar()
        Dim f = Oturum.Ac("FrmTanIsyeri")
        Ekran.AlanlaraYaz(f, "txtIsyeriKodu", "ZQW1F", "txtIsyeriUnvani", "Yarım")
        ' With a code and title typed, Yeni asks about unsaved changes. No keeps the typed title,
        ' while Yes clears both title and code.
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        Assert.Contains("Kaydedilmemiş", Ekran.Cevapla("No"))
        Assert.Equal("Yarım", Ekran.AlanMetni(f, "txtIsyeriUnvani"))
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        Ekran.Cevapla("Yes")
        Assert.Equal("", Ekran.AlanMetni(f, "txtIsyeriUnvani"))
        Assert.Equal("", Ekran.AlanMetni(f, "txtIsyeriKodu"))
    End Sub

    <Fact>
    Public Sub ListedenAcilanIsyeriSilinir()
        Isyeri("ZQW1E", "Silinecek")
        ' The list here is opened on its own, so a double-click opens a separate card form, which
        ' is then awaited.
        Dim l = Oturum.Ac("FrmListIsyeri")
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQW1E")
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Dim f = Ekran.FormBekle(Of FrmTanIsyeri)()
        Assert.Equal("Silinecek", Ekran.AlanMetni(f, "txtIsyeriUnvani"))
        Ekran.Tikla(Uye(Of Object)(f, "btnSil"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal(0, Vt.Say("ISYKART", "ISYKOD='ZQW1E'"))
        Assert.Equal("Yeni Kart", Ekran.AlanMetni(f, "txtDurum"))

        ' btnYeni on the same list opens another card form. The newest open one is taken and must
        ' not be the first form.
        Ekran.Tikla(Uye(Of Object)(l, "btnYeni"))
        Dim y = Ekran.Al(Function() Application.OpenForms.OfType(Of FrmTanIsyeri)().Last())
        Assert.NotSame(f, y)
        Assert.Equal("Yeni Kart", Ekran.AlanMetni(y, "txtDurum"))
    End Sub
End Class
