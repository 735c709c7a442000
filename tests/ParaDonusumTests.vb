Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

Public Class ParaDonusumTests
    Inherits EkranTesti

    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' Conversion rows (TDOVBIRIMDON) are deleted before the currency rows (DOVTAN). Both deletes
    ''' are limited to codes starting with ZQ.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM ERPMASTER..TDOVBIRIMDON WHERE DOVBRMDONKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub BirimSecilipKaydedilir()
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI) VALUES (991, 'ZQD', 'ZQ Dolar')")
        ' DOVBRMKOD starts empty, so the row has no currency until the test writes one.
        Vt.Yap("INSERT INTO ERPMASTER..TDOVBIRIMDON (DOVBRMKOD, DOVBRMDONKOD, DOVBRMDONACK, DOVBRMSIRANO) VALUES ('', 'ZQCENT', 'ZQ Cent', 7)")
        Dim f = Oturum.Ac("FrmParaDonusumBirimleri")
        Dim gv = Uye(Of GridView)(f, "GridViewParaDonusum")
        ' SatirBul locates the seeded row by its DOVBRMDONKOD. Only its DOVBRMKOD cell is changed,
        ' to the ZQD currency seeded above.
        HucreYaz(gv, SatirBul(gv, "DOVBRMDONKOD", "ZQCENT"), "DOVBRMKOD", "ZQD")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BtnKaydet")))
        Dim dt = Vt.Tablo("SELECT DOVBRMKOD, DOVBRMDONACK, DOVBRMSIRANO, DOVBRMDONVER FROM ERPMASTER..TDOVBIRIMDON WHERE DOVBRMDONKOD='ZQCENT'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ZQD", dt.Rows(0)(0))
        Assert.Equal("ZQ Cent", dt.Rows(0)(1))
        Assert.Equal(7, CInt(dt.Rows(0)(2)))
        ' Neither the insert nor the test sets DOVBRMDONVER, yet it must read 1 after the save.
        Assert.Equal(1, CInt(dt.Rows(0)(3)))
    End Sub

    ' Job: a letter typed on a lookup cell that was reached without opening its editor picks the lookup's row, as it does
    ' in the open editor.
    <Fact>
    Public Sub KlavyeIleUlasilanHucredeHarfBirimSecer()
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI) VALUES (993, 'ZQY', 'ZQ Yen')")
        Vt.Yap("INSERT INTO ERPMASTER..TDOVBIRIMDON (DOVBRMKOD, DOVBRMDONKOD, DOVBRMDONACK, DOVBRMSIRANO) VALUES ('', 'ZQSEN', 'ZQ Sen', 9)")
        Dim f = Oturum.Ac("FrmParaDonusumBirimleri")
        Dim gv = Uye(Of GridView)(f, "GridViewParaDonusum")
        Dim grid = Uye(Of Control)(f, "GridControlParaDonusum")
        Dim satir = SatirBul(gv, "DOVBRMDONKOD", "ZQSEN")
        ' Row and column are focused in code, so the cell is current without its lookup editor
        ' having been opened.
        Ekran.Yap(Sub()
                      gv.FocusedRowHandle = satir
                      gv.FocusedColumn = gv.Columns("DOVBRMKOD")
                  End Sub)
        ' a click below the rows: the keyboard comes to the grid, the focused cell stays and no editor opens
        Ekran.FareIleTikla(grid, Ekran.Al(Function() New Point(grid.Width \ 2, grid.Height \ 2)))
        ' This is a precondition: if an editor were already active, the typed letter would go
        ' through the open-editor path the test is not about.
        Assert.Null(Ekran.Al(Function() gv.ActiveEditor))
        ' The letter Z followed by Return must leave ZQY, the currency seeded for this test, in
        ' the cell that is then saved.
        Ekran.KlavyeIleYaz("Z")
        Ekran.KlavyeIleBas("Return")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BtnKaydet")))
        Assert.Equal("ZQY", Vt.Deger("SELECT DOVBRMKOD FROM ERPMASTER..TDOVBIRIMDON WHERE DOVBRMDONKOD='ZQSEN'"))
    End Sub

    ' Job: a changed cell marks the list unsaved, so closing asks: No keeps it open, Yes closes it without saving.
    <Fact>
    Public Sub DegisiklikVarkenKapatirkenSorar()
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI) VALUES (992, 'ZQL', 'ZQ Lira')")
        Vt.Yap("INSERT INTO ERPMASTER..TDOVBIRIMDON (DOVBRMKOD, DOVBRMDONKOD, DOVBRMDONACK, DOVBRMSIRANO) VALUES ('', 'ZQKURUS', 'ZQ Kuruş', 8)")
        Dim f = Oturum.Ac("FrmParaDonusumBirimleri")
        Dim gv = Uye(Of GridView)(f, "GridViewParaDonusum")
        ' The cell is changed but not saved, which is what marks the list as unsaved.
        HucreYaz(gv, SatirBul(gv, "DOVBRMDONKOD", "ZQKURUS"), "DOVBRMKOD", "ZQL")
        Ekran.Kapat(f)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        ' Answering No must keep the form shown.
        Assert.True(Ekran.Al(Function() f.Visible))
        Ekran.Kapat(f)
        Ekran.Cevapla("Yes")
        ' After Yes, either a disposed form or a hidden one counts as closed.
        Assert.True(Ekran.Al(Function() f.IsDisposed OrElse Not f.Visible))
        ' DOVBRMKOD is still the empty string it was seeded with, so closing with Yes discarded
        ' the ZQL choice.
        Assert.Equal("", Vt.Deger("SELECT DOVBRMKOD FROM ERPMASTER..TDOVBIRIMDON WHERE DOVBRMDONKOD='ZQKURUS'"))
    End Sub
End Class
