Imports AllaRex
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' The pick-lists opened from the main window: each lists its table's rows (filtered by the search box where it has
''' one) and a double-click hands the focused row back in its Result.
''' </summary>
Public Class ListelerTests
    Inherits EkranTesti

    ''' <summary>
    ''' xUnit builds one instance per test, so each test starts with the ZQ rows of every table used
    ''' here removed.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' Each delete matches the ZQ prefix on the column the inserts below fill with ZQ values; BOLGE
    ''' is matched on its country column, the value every region row here starts with ZQ.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM EFATARAC WHERE EFATARACPLAKA LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM EFATSURUCU WHERE EFATSURKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM MUHSINIFGRUP WHERE MUHSGKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM TOPERATOR WHERE OPRKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM SATPLSKART WHERE SATPLSKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKBIRIM WHERE STKBIRIMKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..BOLGE WHERE BOLGEULKE LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..ISTISNALAR WHERE ISTKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TKULDETAY WHERE KULKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..SIRKET WHERE SIRKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TVERDAIRE WHERE VERKOD LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub AracPlakaListesiAraclariGosterir()
        ' The driver code ZQS1 is only stored on the vehicle; the selector test expects it back as
        ' AracSurucuKodu.
        Vt.Yap("INSERT INTO EFATARAC (EFATARACPLAKA, EFATARACMARKA, EFATARACMODEL, EFATARACSURKOD) VALUES ('ZQ34ABC', 'Marka', 'Model', 'ZQS1')")
        Dim f = Oturum.Ac("FrmListAracPlaka")
        Assert.Contains("ZQ34ABC", Ekran.Degerler(f, "GridViewListAracPlaka", "EFATARACPLAKA"))
    End Sub

    <Fact>
    Public Sub AracPlakaSeciciPlakayiDondurur()
        Vt.Yap("INSERT INTO EFATARAC (EFATARACPLAKA, EFATARACMARKA, EFATARACMODEL, EFATARACSURKOD) VALUES ('ZQ34ABC', 'Marka', 'Model', 'ZQS1')")
        ' Built with True and opened as a dialog, the selector is expected to close with OK on the
        ' double-click.
        Dim d = Oturum.DiyalogAc(Function() New FrmListAracPlaka(True))
        Ekran.SecVeCiftTikla(d.Form, "GridViewListAracPlaka", "EFATARACPLAKA", "ZQ34ABC")
        Assert.Equal(DialogResult.OK, d.Sonuc)
        Assert.Equal("ZQS1", d.Form.Result(0).AracSurucuKodu)
    End Sub

    ' Job: the main window's region entry lists the countries; picking one lists its provinces, picking a province its
    ' districts.
    <Fact>
    Public Sub BolgeListesiUlkeIlIlceSecer()
        Vt.Yap("INSERT INTO ERPMASTER..BOLGE (BOLGEULKE, BOLGEIL, BOLGEADI) VALUES ('ZQÜLKE', 'ZQİL', 'ZQİLÇE'), ('ZQDİĞER', 'ZQİL2', 'ZQİLÇE2')")
        ' AcBaslat starts opening the menu entry without waiting; acilan() is read only after the
        ' country and province picks, and its form is the one checked as the district list.
        Dim acilan = Oturum.AcBaslat("FrmListBolgeAdres")
        Dim ulke = Ekran.FormBekle(Of FrmListBolgeAdres)()
        Ekran.SecVeCiftTikla(ulke, "GridView1", "BOLGEULKE", "ZQÜLKE")
        ' Each pick is followed by waiting for the next FrmListBolgeAdres, here the province list.
        Dim il = Ekran.FormBekle(Of FrmListBolgeAdres)()
        ' ZQİL2 belongs to ZQDİĞER, so only ZQİL may follow the ZQÜLKE pick; non-ZQ provinces are
        ' filtered out before comparing.
        Assert.Equal({"ZQİL"}, Ekran.Degerler(il, "GridView1", "BOLGEIL").Where(Function(x) x.StartsWith("ZQ")).ToArray())
        Ekran.SecVeCiftTikla(il, "GridView1", "BOLGEIL", "ZQİL")
        Dim ilce = CType(acilan(), FrmListBolgeAdres)
        ' No ZQ filter is applied here, so the district list must hold exactly the chosen
        ' province's one district.
        Assert.Equal({"ZQİLÇE"}, Ekran.Degerler(ilce, "GridView1", "BOLGEADI").ToArray())
        Ekran.SecVeCiftTikla(ilce, "GridView1", "BOLGEADI", "ZQİLÇE")
        Assert.Equal("ZQİLÇE", ilce.Result(0).BolgeIlce)
    End Sub

    <Fact>
    Public Sub IstisnaListesiAraVeSec()
        Vt.Yap("INSERT INTO ERPMASTER..ISTISNALAR (ISTKOD, ISTMADDENO, ISTACIKLAMA) VALUES ('ZQ301', '11/1-a', 'Mal ihracatı'), ('ZQ302', '13/a', 'Deniz araçları')")
        Dim f = Oturum.Ac("FrmListIstisna")
        Assert.Contains("ZQ302", Ekran.Degerler(f, "GridViewIstisna", "ISTKOD"))
        Dim d = Oturum.DiyalogAc(Function() New FrmListIstisna(True))
        Dim ara = Uye(Of Control)(d.Form, "txtAra")
        ' "zq3" matches both ZQ301 and ZQ302, but "ihracat" only ZQ301's description; Enter is
        ' pressed in the box before the grid is read.
        Ekran.Yaz(ara, "zq3*ihracat")
        Ekran.Tus(ara, Keys.Enter)
        Assert.Equal({"ZQ301"}, Ekran.Degerler(d.Form, "GridViewIstisna", "ISTKOD"))
        Ekran.SecVeCiftTikla(d.Form, "GridViewIstisna", "ISTKOD", "ZQ301")
        ' This list hands its row back in IResult, not Result.
        Assert.Equal("11/1-a", d.Form.IResult(0).IstisnaMaddeNo)
    End Sub

    ' Job: with several users selected (a click, then a Ctrl+click), the double-click hands back every selected one.
    <Fact>
    Public Sub KullaniciListesiSecilenlerinHepsiniDondurur()
        Vt.Yap("INSERT INTO ERPMASTER..TKULDETAY (KULKOD, KULADI, KULFLAG, KULDEPARTMAN) VALUES ('ZQK1', 'Zeki Kaya', 1, 'SATIS'), ('ZQK2', 'Ayla Er', 1, 'DEPO'), ('ZQK3', 'Cem Can', 1, 'MUHASEBE')")
        Dim f = Oturum.Ac("FrmListKulKart")
        Ekran.Yaz(Uye(Of Control)(f, "txtAra"), "zq")
        Dim gv = Uye(Of GridView)(f, "GridViewListKulkart")
        ' Focusing ZQK2 and then ZQK1 must leave only ZQK1 selected, and SelectRow then adds ZQK3
        ' as a Ctrl+click would; the expected result leaves ZQK2 out.
        Ekran.SatirOdakla(f, "GridViewListKulkart", "KULKOD", "ZQK2")
        Ekran.SatirOdakla(f, "GridViewListKulkart", "KULKOD", "ZQK1")
        Dim ucuncu = Ekran.SatirBul(gv, "KULKOD", "ZQK3")
        Ekran.Yap(Sub() gv.SelectRow(ucuncu))
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1"))
        Dim r = CType(f, FrmListKulKart).Result
        ' The result is sorted, since only which users come back is checked, not their order.
        Assert.Equal({"ZQK1 SATIS", "ZQK3 MUHASEBE"}, r.Select(Function(x) x.KulKod & " " & x.Departman).OrderBy(Function(x) x).ToArray())
    End Sub

    ' Job: a pick-list of the main window lists the rows the search box matches (only the active ones where the table has a
    ' flag; typed in lower case, "i" finds "İ" as a Turkish user means it) and a double-click hands the row back in its Result.
    <Theory>
    <InlineData("INSERT INTO ERPMASTER..TKULDETAY (KULKOD, KULADI, KULFLAG, KULDEPARTMAN) VALUES ('ZQK1', 'Zeki Kaya', 1, 'SATIS'), ('ZQK2', 'Pasif', 0, '')",
                "FrmListKulKart", "zq*zeki", "GridViewListKulkart", "KULKOD", "ZQK1", "Departman", "SATIS")>
    <InlineData("INSERT INTO MUHSINIFGRUP (MUHSGKOD, MUHSGADI1, MUHSGADI2, MUHSGADI3) VALUES ('ZQG1', 'Ticari', 'Mallar', 'Üç'), ('ZQG2', 'Diğer', '', '')",
                "FrmListMuhSinifGrup", "ZQ*mal", "GridView1", "MUHSGKOD", "ZQG1", "GrupAd3", "Üç")>
    <InlineData("INSERT INTO TOPERATOR (OPRKOD, OPRADISOYADI, OPRPKNO, OPRDURUM) VALUES ('ZQO1', 'Ali Veli', 'PK7', 1), ('ZQO2', 'Pasif', '', 0)",
                "FrmListOperator", "zq*veli", "GridViewListOperator", "OPRKOD", "ZQO1", "OPRPKKOD", "PK7")>
    <InlineData("INSERT INTO SATPLSKART (SATPLSKOD, SATPLSUNVAN, SATPLSUNVAN2, SATPLSPRMGRUP, SATPLSCALFLAG) VALUES ('ZQS1', 'Ayşe', 'Yılmaz', 'GRP', 1), ('ZQS2', 'Mehmet', '', '', 1)",
                "FrmListSatici", "zq*yılmaz", "GridView1", "SATPLSKOD", "ZQS1", "SatGrup", "GRP")>
    <InlineData("INSERT INTO ERPMASTER..TVERDAIRE (VERKOD, VERIL, VERDAIRE) VALUES ('ZQV1', 'ZQİZMİR', 'Konak'), ('ZQV2', 'ZQİZMİR', 'Bornova')",
                "FrmListVerdaire", "ZQİZMİR*bornova", "VergiDaireGridView1", "VERKOD", "ZQV2", "VergiDairesi", "Bornova")>
    Public Sub ListeAraVeSec(satirlar As String, ekranAdi As String, ara As String, gorunum As String, alan As String, kod As String, sonucAlani As String, beklenen As String)
        ' Each case inserts one row the search should match and a second it must exclude, either
        ' by an inactive flag or by a text that does not match.
        Vt.Yap(satirlar)
        ' f is Object, so Result and the member read by CallByName are bound late, whatever the
        ' form's type.
        Dim f As Object = Oturum.Ac(ekranAdi)
        Ekran.Yaz(Uye(Of Control)(f, "txtAra"), ara)
        ' For example "ZQİZMİR*bornova": both offices lie in ZQİZMİR, but only ZQV2 is Bornova, so
        ' exactly that code remains.
        Assert.Equal({kod}, Ekran.Degerler(f, gorunum, alan))
        Ekran.SecVeCiftTikla(f, gorunum, alan, kod)
        Assert.Equal(beklenen, CStr(CallByName(f.Result(0), sonucAlani, CallType.Get)))
    End Sub

    <Fact>
    Public Sub SirketListesiAraVeSec()
        ' SIRDONEM is stored as the number 2025 and compared below as an Integer.
        Vt.Yap("INSERT INTO ERPMASTER..SIRKET (SIRKOD, SIRDONEM, SIRKISAADI, SIRDBNAME) VALUES ('ZQ1', 2025, 'Deneme', 'ZQDB2025')")
        Dim f = Oturum.Ac("FrmListSirket")
        Ekran.Yaz(Uye(Of Control)(f, "txtAra"), "zq")
        Assert.Equal({"ZQ1"}, Ekran.Degerler(f, "GridView1", "SIRKOD"))
        Ekran.SecVeCiftTikla(f, "GridView1", "SIRKOD", "ZQ1")
        Dim r = CType(f, FrmListSirket).Result(0)
        Assert.Equal(2025, r.SirketDonem)
        Assert.Equal("ZQDB2025", r.SirketDB)
    End Sub

    <Fact>
    Public Sub SurucuListesiAktifleriSecer()
        ' ZQD2 has EFATSURCALFLAG 0 and must be missing from the list, while ZQD1 with flag 1 is
        ' shown.
        Vt.Yap("INSERT INTO EFATSURUCU (EFATSURKOD, EFATSURADI, EFATSURSOYADI, EFATSURTCKIMLIKNO, EFATSURARACPLAKA, EFATSURCALFLAG) VALUES ('ZQD1', 'Can', 'Er', '111', 'ZQ34ABC', 1), ('ZQD2', 'Pasif', '', '', '', 0)")
        Dim f = Oturum.Ac("FrmListSurucu")
        Dim kodlar = Ekran.Degerler(f, "GridViewSurucuList", "EFATSURKOD")
        Assert.Contains("ZQD1", kodlar)
        Assert.DoesNotContain("ZQD2", kodlar)
        Dim d = Oturum.DiyalogAc(Function() New FrmListSurucu(True))
        Ekran.SecVeCiftTikla(d.Form, "GridViewSurucuList", "EFATSURKOD", "ZQD1")
        Assert.Equal(DialogResult.OK, d.Sonuc)
        Assert.Equal("ZQ34ABC", d.Form.Result(0).SurucuAracPlaka)
    End Sub

    <Fact>
    Public Sub BirimListesiAraVeSec()
        ' "zqko" matches ZQKOLI but not ZQADET; Koli's multiplier 12 is what comes back in
        ' BrmCarpan.
        Vt.Yap("INSERT INTO STKBIRIM (STKBIRIMKOD, STKBIRIMAD, STKBIRIMCARPAN, STKBIRIMBOLEN) VALUES ('ZQKOLI', 'Koli', 12, 1), ('ZQADET', 'Adet', 1, 1)")
        Dim d = Oturum.DiyalogAc(Function() New FrmListStkBirim)
        Ekran.Yaz(Uye(Of Control)(d.Form, "txtAra"), "zqko")
        Assert.Equal({"ZQKOLI"}, Ekran.Degerler(d.Form, "GridView1", "STKBIRIMKOD"))
        Ekran.SecVeCiftTikla(d.Form, "GridView1", "STKBIRIMKOD", "ZQKOLI")
        Assert.Equal(DialogResult.OK, d.Sonuc)
        ' BrmCarpan goes through CDec so the check does not depend on the member's numeric type.
        Assert.Equal(12D, CDec(d.Form.Result(0).BrmCarpan))
    End Sub
End Class
