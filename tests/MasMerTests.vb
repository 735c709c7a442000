Imports AllaRex
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' Every test here creates only rows whose MASMERKOD starts with ZQ. Temizle deletes exactly those
''' rows, and it runs from this constructor before the test and again from the base Dispose after
''' it.
''' </summary>
Public Class MasMerTests
    Inherits EkranTesti

    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM MASRAFMER WHERE MASMERKOD LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub KaydetYenidenAcListedeSecilir()
        Dim f = Oturum.Ac("FrmTanimMasMer")
        Dim gv = Uye(Of GridView)(f, "GridView1")
        Dim i = BosSatir(gv, "MASMERKOD")
        HucreYaz(gv, i, "MASMERKOD", "ZQMM1")
        HucreYaz(gv, i, "MASMERADI1", "ZQ Merkez Bir")
        HucreYaz(gv, i, "MASMEROZKOD5", "OZ5")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BarButtonItem1")))
        Dim dt = Vt.Tablo("SELECT MASMERADI1, MASMEROZKOD5 FROM MASRAFMER WHERE MASMERKOD='ZQMM1'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ZQ Merkez Bir", dt.Rows(0)(0))
        Assert.Equal("OZ5", dt.Rows(0)(1))

        ' the list screen finds it by the search box and hands it back on Enter
        Dim l = Oturum.Ac("FrmListMasMer")
        ' The search text holds a wildcard: ZQMM*Bir must match code ZQMM1 with name ZQ Merkez
        ' Bir. The count check then requires that the search leaves exactly that one row.
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQMM*Bir")
        Dim lv = Uye(Of GridView)(l, "GridView1")
        Assert.Equal(1, Ekran.Al(Function() lv.DataRowCount))
        Ekran.Tus(Uye(Of Control)(l, "GridControl1"), Keys.Enter)
        Dim r = CType(l, FrmListMasMer).Result
        Assert.Equal("ZQMM1", r(0).MasMerKod)
        Assert.Equal("ZQ Merkez Bir", r(0).MasMerAd1)
    End Sub

    <Fact>
    Public Sub KirkKarakterdenUzunKodKaydedilmez()
        ' The ZQ row seeded here gives the final count its meaning. A count of 1 means this old
        ' row is still there and the over-long code was not added beside it.
        Vt.Yap("INSERT INTO MASRAFMER (MASMERKOD, MASMERADI1) VALUES ('ZQMM9', 'Eski')")
        Dim f = Oturum.Ac("FrmTanimMasMer")
        Dim gv = Uye(Of GridView)(f, "GridView1")
        ' "ZQ" plus 39 X characters makes 41 characters, one more than the 40 the expected message
        ' names.
        HucreYaz(gv, BosSatir(gv, "MASMERKOD"), "MASMERKOD", "ZQ" & New String("X"c, 39))
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem1"))
        Ekran.Cevapla("Yes")
        Assert.Equal("Masraf Merkezi Kodu Maximum 40 Karakter Olmalı...", Ekran.Cevapla("OK"))
        Assert.Equal(1, Vt.Say("MASRAFMER", "MASMERKOD LIKE 'ZQ%'"))
    End Sub
End Class
