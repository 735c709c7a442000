Imports AllaRex
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>Cell typing as a user does it: focus the cell, open its editor, type, press Enter (the value is posted).</summary>
Friend Module W2Hucre
    Public Sub HucreYaz(view As GridView, satir As Integer, alan As String, metin As String)
        Ekran.Calistir(Sub()
                           view.FocusedRowHandle = satir
                           view.FocusedColumn = view.Columns(alan)
                           view.ShowEditor()
                       End Sub)
        Dim ed = Ekran.Al(Function() view.ActiveEditor)
        Assert.NotNull(ed)
        Ekran.Yaz(ed, metin)
        Ekran.Tus(ed, Keys.Enter)
    End Sub

    ''' <summary>The first row whose field is empty (the blank rows the screens add for typing).</summary>
    Public Function BosSatir(view As GridView, alan As String) As Integer
        Return Ekran.Al(Function()
                            For i = 0 To view.DataRowCount - 1
                                If view.GetRowCellValue(i, alan).ToString.Trim = "" Then Return i
                            Next
                            Return -1
                        End Function)
    End Function

    ''' <summary>Clicks a toolbar item, answers the question "Yes" and returns the next message's text.</summary>
    Public Function KaydetEvet(dugme As Object) As String
        Ekran.Tikla(dugme)
        Ekran.Cevapla("Yes")
        Return Ekran.Cevapla("OK")
    End Function

    ''' <summary>The row handles of a view whose field has the value.</summary>
    Public Function SatirBul(view As GridView, alan As String, deger As String) As Integer
        Return Ekran.Al(Function()
                            For i = 0 To view.DataRowCount - 1
                                If view.GetRowCellValue(i, alan).ToString.Trim = deger Then Return i
                            Next
                            Return -1
                        End Function)
    End Function
End Module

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
        Vt.Yap("INSERT INTO MASRAFMER (MASMERKOD, MASMERADI1) VALUES ('ZQMM9', 'Eski')")
        Dim f = Oturum.Ac("FrmTanimMasMer")
        Dim gv = Uye(Of GridView)(f, "GridView1")
        HucreYaz(gv, BosSatir(gv, "MASMERKOD"), "MASMERKOD", "ZQ" & New String("X"c, 39))
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem1"))
        Ekran.Cevapla("Yes")
        Assert.Equal("Masraf Merkezi Kodu Maximum 40 Karakter Olmalı...", Ekran.Cevapla("OK"))
        Assert.Equal(1, Vt.Say("MASRAFMER", "MASMERKOD LIKE 'ZQ%'"))
    End Sub
End Class
