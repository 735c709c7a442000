Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanGTIP: the customs tariff code grid (the screen rewrites the whole TGTIPKOD table).</summary>
Public Class GTIPTests
    Inherits EkranTesti

    ''' <summary>
    ''' The constructor runs before every fact, so each test starts with none of its own ZQ codes in
    ''' the table.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' Only tariff codes starting with ZQ are deleted, along with rows whose code is empty. Other
    ''' tariff codes are left alone, even though the screen rewrites the whole table.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM ERPMASTER..TGTIPKOD WHERE GTIPKODU LIKE 'ZQ%' OR GTIPKODU=''")
    End Sub

    ''' <summary>
    ''' A save needs two dialogs answered in order: Yes to the confirmation, then OK to the success
    ''' notice. Both texts are compared whole, so an error message in place of either one fails the
    ''' test at this point.
    ''' </summary>
    Private Shared Sub Kaydet(f As Form)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
    End Sub

    <Fact>
    Public Sub EklenenSatirKaydedilirVeYenidenAcilincaGorunur()
        Dim f = Oturum.Ac("FrmTanGTIP")
        Dim view = Uye(Of GridView)(f, "GridViewGTIPTanim")
        Ekran.Tikla(Uye(Of Object)(f, "btnSatirEkle"))
        ' The new row is found through the focused handle, which the test takes as the row just
        ' added. Every cell below is then written to that same handle.
        Dim i = Ekran.Al(Function() view.FocusedRowHandle)
        Ekran.HucreYazSatirdanCik(view, i, "GTIPKODU", "ZQ8471")
        Ekran.HucreYazSatirdanCik(view, i, "GTIPMALGRUPTANIM", "ZQ Bilgisayarlar")
        Ekran.HucreYazSatirdanCik(view, i, "BIRIM", "ADET")
        Kaydet(f)
        ' The stored name and unit are checked in the table first. The screen is then reopened,
        ' and its grid must list ZQ8471 loaded back from the table.
        Dim dt = Vt.Tablo("SELECT GTIPMALGRUPTANIM, BIRIM FROM ERPMASTER..TGTIPKOD WHERE GTIPKODU='ZQ8471'")
        Assert.Equal({"ZQ Bilgisayarlar", "ADET"}, dt.Rows(0).ItemArray.Select(Function(x) x.ToString))
        Ekran.Kapat(f)
        Dim f2 = Oturum.Ac("FrmTanGTIP")
        Dim v2 = Uye(Of GridView)(f2, "GridViewGTIPTanim")
        Assert.Contains("ZQ8471", Ekran.Al(Function() Enumerable.Range(0, v2.DataRowCount).Select(Function(r) v2.GetRowCellValue(r, "GTIPKODU").ToString).ToList()))
    End Sub

    <Fact>
    Public Sub SilinenSatirKaydedilinceTablodanKalkar()
        Vt.Yap("INSERT INTO ERPMASTER..TGTIPKOD(GTIPKODU,GTIPMALGRUPTANIM,BIRIM) VALUES('ZQ0101','ZQ Atlar','ADET'),('ZQ0102','ZQ Eşekler','ADET')")
        Dim f = Oturum.Ac("FrmTanGTIP")
        Dim view = Uye(Of GridView)(f, "GridViewGTIPTanim")
        ' The row to delete is found by its code, not by its position, because the grid's order
        ' among its rows is not set by this test.
        Ekran.Yap(Sub()
                      For r = 0 To view.DataRowCount - 1
                          If view.GetRowCellValue(r, "GTIPKODU").ToString = "ZQ0101" Then view.FocusedRowHandle = r
                      Next
                  End Sub)
        Ekran.Tikla(Uye(Of Object)(f, "btnSatirSil"))
        Kaydet(f)
        ' Only the focused row is deleted. ZQ0102 must still be stored after the save.
        Assert.Equal(0, Vt.Say("ERPMASTER..TGTIPKOD", "GTIPKODU='ZQ0101'"))
        Assert.Equal(1, Vt.Say("ERPMASTER..TGTIPKOD", "GTIPKODU='ZQ0102'"))

        ' A save that fails on an over-long unit in the first row keeps the stored rows.
        Ekran.HucreYazSatirdanCik(view, 0, "BIRIM", New String("x"c, 41))
        ' This save is confirmed with Yes but its answers are not compared whole. A unit of 41
        ' characters ends in an error whose OK dialog contains "truncated", and the row count that
        ' follows shows ZQ0102 is still present.
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Assert.Contains("truncated", Ekran.Cevapla("OK"))
        Assert.Equal(1, Vt.Say("ERPMASTER..TGTIPKOD", "GTIPKODU='ZQ0102'"))
    End Sub

    <Fact>
    Public Sub DisardanAlExceldekiSatirlariGrideAktarir()
        ' The workbook's header row names the three grid columns, followed by two data rows. The
        ' file is deleted as soon as it has been imported, before the save.
        Dim dosya = Ekran.Xlsx({"GTIPKODU", "GTIPMALGRUPTANIM", "BIRIM"}, {"ZQ9001", "ZQ Oyuncak", "ADET"}, {"ZQ9002", "ZQ Kalem", "KG"})
        Dim f = Oturum.Ac("FrmTanGTIP")
        Ekran.Tikla(Uye(Of Object)(f, "btnDisardanAl"))
        Dim imp = Ekran.FormBekle(Of AllaRex.FrmImports)()
        ' The import form's first button leads to the file choice and its second brings the chosen
        ' rows into the grid. The order click, choose file, click is kept.
        Ekran.Tikla(Uye(Of Object)(imp, "SimpleButton1"))
        Ekran.DosyaSec(dosya, imp)
        Ekran.Tikla(Uye(Of Object)(imp, "SimpleButton2"))
        IO.File.Delete(dosya)
        Kaydet(f)
        ' Both imported rows reach the table: ZQ9002 with its own name and its unit KG, and ZQ9001
        ' by its code.
        Assert.Equal("ZQ Kalem", Vt.Deger("SELECT GTIPMALGRUPTANIM FROM ERPMASTER..TGTIPKOD WHERE GTIPKODU='ZQ9002' AND BIRIM='KG'"))
        Assert.Equal(1, Vt.Say("ERPMASTER..TGTIPKOD", "GTIPKODU='ZQ9001'"))
    End Sub
End Class
