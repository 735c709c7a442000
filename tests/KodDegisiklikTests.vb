Imports Xunit

''' <summary>FrmKodDegisiklik, renaming one card code across the company tables, opened from the main menu.</summary>
Public Class KodDegisiklikTests
    Inherits EkranTesti

    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM HIZMET WHERE HIZKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM FATHAR WHERE FATHARSTKKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM SIRKETLOG WHERE SIRLOGKYTKODU LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM CARKART WHERE CARKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM CARHAR WHERE CARHARCARKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKKART WHERE STKKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKFIYAT WHERE STKFIYSTKKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM BANKHESAP WHERE BANHESKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM BANKAHAR WHERE BANHARHESKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM KASAKART WHERE KASKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM KASAHAR WHERE KASHARKASKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM IRSFISTOPLAM WHERE IFTKARTKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TKODLOG WHERE ESKIKOD LIKE 'ZQ%'")
    End Sub

    Private Shared Function Alan(f As Form, ad As String) As Control
        Return Uye(Of Control)(f, ad)
    End Function

    ' Job: the old service code is typed and left (the name is filled from the card), the new code typed, the save
    ' confirmed: the card, its invoice lines and its log rows carry the new code, and the change is logged in TKODLOG.
    <Fact>
    Public Sub HizmetKoduDegisir()
        Vt.Yap("INSERT INTO HIZMET (HIZKOD, HIZADI) VALUES ('ZQH1', 'Nakliye Hizmeti')")
        Vt.Yap("INSERT INTO FATHAR (FATHARSTKKOD, FATHARKODTIP) VALUES ('ZQH1', 2), ('ZQH1', 1)")
        Vt.Yap("INSERT INTO SIRKETLOG (SIRLOGMODUL, SIRLOGKONU, SIRLOGKYTTIPI, SIRLOGKYTKODU) VALUES (41, 1, 1, 'ZQH1')")
        Dim f = Oturum.Ac("FrmKodDegisiklik_Hizmet")
        Ekran.Yaz(Alan(f, "txtEskiKod"), "ZQH1")
        Ekran.Ayril(Alan(f, "txtEskiKod"))
        Assert.Equal("Nakliye Hizmeti", Ekran.Al(Function() Alan(f, "txtAdi").Text))
        Ekran.Yaz(Alan(f, "txtYeniKod"), "ZQH2")
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal("ZQH2", Vt.Deger("SELECT HIZKOD FROM HIZMET WHERE HIZADI='Nakliye Hizmeti'"))
        Assert.Equal("ZQH2|2;ZQH1|1", String.Join(";", Vt.Tablo("SELECT FATHARSTKKOD, FATHARKODTIP FROM FATHAR WHERE FATHARSTKKOD LIKE 'ZQ%' ORDER BY FATHARKODTIP DESC").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString)))
        Assert.Equal(1, Vt.Say("SIRKETLOG", "SIRLOGKYTKODU='ZQH2'"))
        Dim log = Vt.Tablo("SELECT * FROM ERPMASTER..TKODLOG WHERE ESKIKOD='ZQH1'").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Nakliye Hizmeti", "ZQH2", "ADMIN", "SIRKET01", "41"},
                     {log("ESKIAD").ToString, log("YENIKOD").ToString, log("DUZENLEYEN").ToString, log("SIRKETNAME").ToString, log("KODMODUL").ToString})
    End Sub

    ' Job for the other modules (customer, stock, bank account, cash register): the old code left fills the name from
    ' the module's card table, the save runs the module's own queries (the card and a movement row are renamed) and
    ' logs the module in TKODLOG. The delivery-note totals are renamed only in the rows of the module's card type.
    <Theory>
    <InlineData("Cari", "CARKART", "CARKOD", "CARUNVAN", "CARHAR", "CARHARCARKOD", 2, 0)>
    <InlineData("Stok", "STKKART", "STKKOD", "STKCINSI", "STKFIYAT", "STKFIYSTKKOD", 1, 0)>
    <InlineData("Banka", "BANKHESAP", "BANHESKOD", "BANHESADI", "BANKAHAR", "BANHARHESKOD", 39, 6)>
    <InlineData("Kasa", "KASAKART", "KASKOD", "KASADI", "KASAHAR", "KASHARKASKOD", 38, 2)>
    Public Sub ModulKoduDegisir(modul As String, kart As String, kod As String, ad As String, hareket As String, hareketKod As String, modulNo As Integer, toplamTipi As Integer)
        Vt.Yap("INSERT INTO " & kart & " (" & kod & ", " & ad & ") VALUES ('ZQC1', 'Deneme Ticaret')")
        Vt.Yap("INSERT INTO " & hareket & " (" & hareketKod & ") VALUES ('ZQC1')")
        Vt.Yap("INSERT INTO IRSFISTOPLAM (IFTKARTKOD, IFTTAMSAYI2) VALUES ('ZQC1', 2), ('ZQC1', 6)")
        Dim f = Oturum.Ac("FrmKodDegisiklik_" & modul)
        Ekran.Yaz(Alan(f, "txtEskiKod"), "ZQC1")
        Ekran.Ayril(Alan(f, "txtEskiKod"))
        Assert.Equal("Deneme Ticaret", Ekran.Al(Function() Alan(f, "txtAdi").Text))
        Ekran.Yaz(Alan(f, "txtYeniKod"), "ZQC2")
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal({"ZQC2"}, Vt.Tablo("SELECT " & kod & " FROM " & kart & " WHERE " & kod & " LIKE 'ZQ%'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal({"ZQC2"}, Vt.Tablo("SELECT " & hareketKod & " FROM " & hareket & " WHERE " & hareketKod & " LIKE 'ZQ%'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal(1, Vt.Say("ERPMASTER..TKODLOG", "ESKIKOD='ZQC1' AND YENIKOD='ZQC2' AND ESKIAD='Deneme Ticaret' AND KODMODUL=@p0", {modulNo}))
        Assert.Equal(String.Join(";", {2, 6}.Select(Function(t) If(t = toplamTipi, "ZQC2", "ZQC1") & "|" & t)),
                     String.Join(";", Vt.Tablo("SELECT IFTKARTKOD, IFTTAMSAYI2 FROM IRSFISTOPLAM WHERE IFTKARTKOD LIKE 'ZQ%' ORDER BY IFTTAMSAYI2").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString)))
    End Sub

    ' Job: the old code is picked from the module's list (the field's button): code and name are filled.
    <Theory>
    <InlineData("Hizmet", "HIZMET", "HIZKOD", "HIZADI", "FrmListHizmet")>
    <InlineData("Cari", "CARKART", "CARKOD", "CARUNVAN", "FrmListCarKart")>
    <InlineData("Stok", "STKKART", "STKKOD", "STKCINSI", "FrmListStk")>
    <InlineData("Banka", "BANKHESAP", "BANHESKOD", "BANHESADI", "FrmListBankHesap")>
    <InlineData("Kasa", "KASAKART", "KASKOD", "KASADI", "FrmListKasaKart")>
    Public Sub EskiKodListedenSecilir(modul As String, kart As String, kod As String, ad As String, liste As String)
        Vt.Yap("INSERT INTO " & kart & " (" & kod & ", " & ad & ") VALUES ('ZQH1', 'Nakliye Hizmeti'), ('ZQH3', 'Montaj')")
        Dim f = Oturum.Ac("FrmKodDegisiklik_" & modul)
        Dim eski = Uye(Of DevExpress.XtraEditors.ButtonEdit)(f, "txtEskiKod")
        Ekran.Yap(Sub() eski.PerformClick(eski.Properties.Buttons(0)))
        Dim lst = Ekran.ModalBekle()
        Assert.Equal(liste, lst.GetType().Name)
        ' any key on the list's grid other than its own (Backspace, Ctrl+A) sends the typing to the search box
        For Each basilan In {Keys.Back, Keys.Control Or Keys.A}
            Ekran.Tus(Alan(lst, "GridControl1"), basilan)
            Assert.True(Ekran.Al(Function() Alan(lst, "txtara").ContainsFocus))
        Next
        Assert.Null(Ekran.MesajBekle(0))
        Ekran.Yaz(Alan(lst, "txtara"), "montaj")
        Ekran.Tus(Alan(lst, "GridControl1"), Keys.Enter)
        Assert.Equal({"ZQH3", "Montaj"}, {Ekran.Al(Function() eski.Text), Ekran.Al(Function() Alan(f, "txtAdi").Text)})
        ' leaving an old code that several cards match opens the same list: its pick sets the code and the name
        Ekran.Yaz(eski, "ZQH")
        Ekran.Ayril(eski)
        lst = Ekran.ModalBekle()
        Ekran.Yaz(Alan(lst, "txtara"), "nakliye")
        Ekran.Tus(Alan(lst, "GridControl1"), Keys.Enter)
        Assert.Equal({"ZQH1", "Nakliye Hizmeti"}, {Ekran.Al(Function() eski.Text), Ekran.Al(Function() Alan(f, "txtAdi").Text)})
    End Sub

    ' The rename refuses with its message and changes nothing: only the new code, only the old code, an old code that
    ' is no card, a new code that already is one. Leaving an old code that is not exactly one card opens the service
    ' list filtered by it (closed here without a pick).
    <Theory>
    <InlineData("", "ZQH9", True, False, "Lütfen Eski Hizmet Kodu Alanını Doldurunuz ...")>
    <InlineData("ZQH1", "", False, False, "Lütfen Yeni Hizmet Kodu Alanını Doldurunuz ...")>
    <InlineData("ZQH8", "ZQH9", True, True, "Eski Hizmet Kodu Hizmet Listesinde Bulunmamaktadır. Lütfen Başka Hizmet Kodu Deneyiniz ...")>
    <InlineData("ZQH1", "ZQH3", False, True, "Yeni Hizmet Kodu Hizmet Listesinde Bulunmaktadır. Lütfen Başka Hizmet Kodu Deneyiniz ...")>
    Public Sub DegisiklikKurallari(eski As String, yeni As String, listeAcilir As Boolean, sorar As Boolean, mesaj As String)
        Vt.Yap("INSERT INTO HIZMET (HIZKOD, HIZADI) VALUES ('ZQH1', 'Bir'), ('ZQH3', 'Üç')")
        Dim f = Oturum.Ac("FrmKodDegisiklik_Hizmet")
        Ekran.Yaz(Alan(f, "txtEskiKod"), eski)
        Ekran.Yaz(Alan(f, "txtYeniKod"), yeni)
        Dim liste = Ekran.FormBekle(Of AllaRex.FrmListHizmet)(If(listeAcilir, 10, 0.3))
        Assert.Equal(listeAcilir, liste IsNot Nothing)
        If liste IsNot Nothing Then
            Assert.Equal(eski, Ekran.Al(Function() Alan(liste, "txtara").Text))
            Ekran.Kapat(liste)
        End If
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        If sorar Then Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal(mesaj, Ekran.Cevapla("OK"))
        Assert.Equal("ZQH1;ZQH3", String.Join(";", Vt.Tablo("SELECT HIZKOD FROM HIZMET WHERE HIZKOD LIKE 'ZQ%' ORDER BY HIZKOD").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
        Assert.Equal(0, Vt.Say("ERPMASTER..TKODLOG", "ESKIKOD LIKE 'ZQ%'"))
        ' a refused rename leaves the screen usable: a correct one goes through next
        Ekran.Yaz(Alan(f, "txtEskiKod"), "ZQH1")
        Ekran.Yaz(Alan(f, "txtYeniKod"), "ZQH2")
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal(1, Vt.Say("HIZMET", "HIZKOD='ZQH2'"))
    End Sub
End Class
