Imports AllaRex
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmListOdeme and FrmListTevkifat: a pick-list (Liste, from the menu) or a definition grid (Tanim).</summary>
Public Class OdemeTevkifatListTests
    Inherits EkranTesti

    ''' <summary>
    ''' Temizle runs here, before the test, and again from the base Dispose, after it.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' Cleanup matches on the description columns (ODELISACK, TEVACIKLAMA), not on the codes.
        ' Every row a test creates therefore needs a description starting with ZQ, or it outlives
        ' the test.
        Vt.Yap("DELETE FROM ERPMASTER..ODEMELIS WHERE ODELISACK LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TEVKIFAT WHERE TEVACIKLAMA LIKE 'ZQ%'")
    End Sub

    ''' <summary>Types a row into the grid's new-item row, cell after cell.</summary>
    Private Shared Sub YeniSatir(gv As GridView, ParamArray alanDeger() As String)
        ' Arguments come as field/value pairs. The first pair is written to the grid's new-item
        ' row, and the rest go to the real row that this write creates. An odd number of arguments
        ' would index past the end at k + 1.
        Dim satir = GridControl.NewItemRowHandle
        For k = 0 To alanDeger.Length - 1 Step 2
            HucreYaz(gv, satir, alanDeger(k), alanDeger(k + 1))
            ' Typing into the new-item row creates a real row and focuses it. After the first
            ' pair, the focused handle is read once, and every later pair targets that row instead
            ' of a fresh new-item row.
            If k = 0 Then satir = Ekran.Al(Function() gv.FocusedRowHandle)
        Next
    End Sub

    <Fact>
    Public Sub OdemeListesiAraVeSec()
        Vt.Yap("INSERT INTO ERPMASTER..ODEMELIS (ODELISKOD, ODELISACK, ODELISSIRANO) VALUES (9901, 'ZQ Akreditif', 1)")
        Dim l = Oturum.Ac("FrmListOdeme")
        ' The wildcard pattern ZQ*kredi must reach 'ZQ Akreditif' through its middle, so the
        ' search matches more than a prefix.
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQ*kredi")
        Assert.Equal(1, Ekran.Al(Function() Uye(Of GridView)(l, "GridView1").DataRowCount))
        Ekran.Tus(Uye(Of Control)(l, "GridControl1"), Keys.Enter)
        Dim r = CType(l, FrmListOdeme).Result
        Assert.Equal(9901, r(0).OdemeKodu)
        Assert.Equal("ZQ Akreditif", r(0).Aciklama)
    End Sub

    <Fact>
    Public Sub OdemeTanimKaydet()
        ' The form is built directly in Tanim mode, the editable definition grid. Opening it
        ' through the menu gives the pick-list.
        Dim f = Ekran.Goster(Function() New FrmListOdeme(FrmListOdeme.Tip.Tanim))
        Dim gv = Uye(Of GridView)(f, "GridView1")
        YeniSatir(gv, "ODELISKOD", "9902", "ODELISACK", "ZQ Mahsup")
        ' This second row has a description but no ODELISKOD. The save must still report success,
        ' and the count check afterwards requires that this row was skipped rather than stored.
        YeniSatir(gv, "ODELISACK", "ZQ Kodsuz")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BarButtonItem1")))
        ' Vt.Deger returns an Object, so the value is converted to Integer before it is compared
        ' with 9902.
        Assert.Equal(9902, CInt(Vt.Deger("SELECT ODELISKOD FROM ERPMASTER..ODEMELIS WHERE ODELISACK='ZQ Mahsup'")))
        Assert.Equal(0, Vt.Say("ERPMASTER..ODEMELIS", "ODELISACK='ZQ Kodsuz'"))
    End Sub

    <Fact>
    Public Sub TevkifatListesiAraVeSec()
        Vt.Yap("INSERT INTO ERPMASTER..TEVKIFAT (TEVNO, TEVACIKLAMA, TEVKOD, TEVDETAYACK, TEVCARPAN, TEVBOLEN) VALUES (991, 'ZQ Yapım', '6Z1', 'ZQ detay', 4, 10)")
        Dim l = Oturum.Ac("FrmListTevkifat")
        ' The search text is the TEVKOD 6Z1. This time a double click on the grid, not Enter, must
        ' hand the row back in Result.
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "6Z1")
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Dim r = CType(l, FrmListTevkifat).Result
        Assert.Equal(991, r(0).No)
        Assert.Equal("6Z1", r(0).TevKod)
        ' The seeded integers 4 and 10 are expected back as the Double values 4.0 and 10.0 in
        ' Carpan and Bolen.
        Assert.Equal(4.0, r(0).Carpan)
        Assert.Equal(10.0, r(0).Bolen)
    End Sub

    <Fact>
    Public Sub TevkifatTanimKaydet()
        Dim f = Ekran.Goster(Function() New FrmListTevkifat(FrmListTevkifat.Tip.Tanim))
        Dim gv = Uye(Of GridView)(f, "GridView1")
        YeniSatir(gv, "TEVNO", "992", "TEVACIKLAMA", "ZQ Temizlik", "TEVCARPAN", "7", "TEVBOLEN", "10", "TEVKOD", "6Z2", "TEVDETAYACK", "ZQ d")
        ' This row is identical in shape to the first but has TEVCARPAN 0. After a successful
        ' save, it must be absent while the 7/10 row is present, so a zero multiplier makes a row
        ' be left out.
        YeniSatir(gv, "TEVNO", "994", "TEVACIKLAMA", "ZQ Sıfır", "TEVCARPAN", "0", "TEVBOLEN", "10", "TEVKOD", "6Z4", "TEVDETAYACK", "ZQ d")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BarButtonItem1")))
        Assert.Equal(0, Vt.Say("ERPMASTER..TEVKIFAT", "TEVACIKLAMA='ZQ Sıfır'"))
        Dim dt = Vt.Tablo("SELECT TEVNO, TEVCARPAN, TEVBOLEN, TEVKOD FROM ERPMASTER..TEVKIFAT WHERE TEVACIKLAMA='ZQ Temizlik'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(992, CInt(dt.Rows(0)(0)))
        ' TEVCARPAN and TEVBOLEN are read as Decimal, so the stored 7 and 10 are compared as 7D
        ' and 10D.
        Assert.Equal(7D, CDec(dt.Rows(0)(1)))
        Assert.Equal(10D, CDec(dt.Rows(0)(2)))
        Assert.Equal("6Z2", dt.Rows(0)(3))
    End Sub

    ' Job: a save with a search typed keeps the rows that the search hides.
    <Theory>
    <InlineData("FrmListOdeme", "ODEMELIS", "ODELISACK", "INSERT INTO ERPMASTER..ODEMELIS (ODELISKOD, ODELISACK, ODELISSIRANO) VALUES (9921, 'ZQ Acik', 1), (9922, 'ZQ Gizli', 2)")>
    <InlineData("FrmListTevkifat", "TEVKIFAT", "TEVACIKLAMA", "INSERT INTO ERPMASTER..TEVKIFAT (TEVNO, TEVACIKLAMA, TEVKOD, TEVDETAYACK, TEVCARPAN, TEVBOLEN) VALUES (971, 'ZQ Acik', '6X1', 'ZQ d', 1, 10), (972, 'ZQ Gizli', '6X2', 'ZQ d', 2, 10)")>
    Public Sub AramaliKayitGizlenenSatirlariKorur(ekranAdi As String, tablo As String, aciklama As String, veri As String)
        Vt.Yap(veri)
        ' Both forms are built in Tanim mode. The cast to Form gives both branches of If one
        ' common type.
        Dim f = Ekran.Goster(Function() If(ekranAdi = "FrmListOdeme", CType(New FrmListOdeme(FrmListOdeme.Tip.Tanim), Form), New FrmListTevkifat(FrmListTevkifat.Tip.Tanim)))
        ' Searching for 'ZQ Acik' hides the seeded 'ZQ Gizli' row. The row count check confirms
        ' that only one row is visible before the save.
        Ekran.Yaz(Uye(Of Control)(f, "txtAra"), "ZQ Acik")
        Assert.Equal(1, Ekran.Al(Function() Uye(Of GridView)(f, "GridView1").DataRowCount))
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BarButtonItem1")))
        ' After the save, both descriptions must still be in the table, so rows hidden by the
        ' search are not deleted by it.
        Assert.Equal(2, Vt.Say("ERPMASTER.." & tablo, aciklama & " IN ('ZQ Acik', 'ZQ Gizli')"))
    End Sub

    ' Job: the pick-list's keys: Up on the first row goes to the last, Down on the last back to the first, any other key
    ' sends the typing to the search box.
    <Theory>
    <InlineData("FrmListOdeme", "INSERT INTO ERPMASTER..ODEMELIS (ODELISKOD, ODELISACK, ODELISSIRANO) VALUES (9911, 'ZQ Bir', 1), (9912, 'ZQ İki', 2), (9913, 'ZQ Üç', 3)")>
    <InlineData("FrmListTevkifat", "INSERT INTO ERPMASTER..TEVKIFAT (TEVNO, TEVACIKLAMA, TEVKOD, TEVDETAYACK, TEVCARPAN, TEVBOLEN) VALUES (981, 'ZQ Bir', '6Y1', 'ZQ d', 1, 10), (982, 'ZQ İki', '6Y2', 'ZQ d', 2, 10), (983, 'ZQ Üç', '6Y3', 'ZQ d', 3, 10)")>
    Public Sub ListeTuslariSatirlarArasindaDonerVeAramayaGider(ekranAdi As String, veri As String)
        Vt.Yap(veri)
        Dim l = Oturum.Ac(ekranAdi)
        ' The trailing space narrows the list to the three seeded rows, 'ZQ Bir', 'ZQ İki' and 'ZQ
        ' Üç', which the count of 3 confirms.
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQ ")
        Dim gv = Uye(Of GridView)(l, "GridView1")
        Dim grid = Uye(Of Control)(l, "GridControl1")
        Assert.Equal(3, Ekran.Al(Function() gv.DataRowCount))
        ' With three rows, the handles are 0, 1 and 2. Up on handle 0 must wrap to 2, and Down on
        ' 2 must wrap back to 0.
        Ekran.Yap(Sub() gv.FocusedRowHandle = 0)
        Ekran.Tus(grid, Keys.Up)
        Assert.Equal(2, Ekran.Al(Function() gv.FocusedRowHandle))
        Ekran.Tus(grid, Keys.Down)
        Assert.Equal(0, Ekran.Al(Function() gv.FocusedRowHandle))
        ' A is not a navigation key, so focus must leave the grid for txtAra.
        Ekran.Tus(grid, Keys.A)
        Assert.True(Ekran.Al(Function() Uye(Of Control)(l, "txtAra").ContainsFocus))
    End Sub
End Class
