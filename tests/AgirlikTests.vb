Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmAgirlikHesaplama (weight calculator) and the material list it opens, FrmMateryalTanimlari.</summary>
Public Class AgirlikTests
    Inherits EkranTesti

    ''' <summary>
    ''' The constructor runs the cleanup before each test. Every alloy a test adds starts with "ZQ",
    ''' so leftovers from an earlier failed run are gone before the next test starts.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' This removes only the "ZQ"-prefixed alloys. Shared materials such as Çelik and Bakır stay,
    ''' and later tests assert that they are still present.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM ERPMASTER..alloys WHERE alloy LIKE 'ZQ%'")
    End Sub

    ''' <summary>
    ''' Both selections are made by setting the editors' values rather than by using their popups.
    ''' This lets the formula tests skip the mouse path that MalzemeVeSekilFareIleSecilir covers.
    ''' </summary>
    Private Shared Sub Sec(f As Form, materyal As String, sekil As String)
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.LookUpEdit)(f, "txtmateryal").EditValue = materyal)
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "txtSekil").SelectedItem = sekil)
    End Sub

    ''' <summary>Each shape's formula, with the examples the code gives (density of steel 7,85).</summary>
    <Theory>
    <InlineData("Yuvarlak", "20", "1000", "", "", 2.47)>
    <InlineData("Kare/Dikdörtgen Demirler", "20", "30", "1000", "", 4.71)>
    <InlineData("Altı Köşe", "20", "1000", "", "", 2.72)>
    <InlineData("Boru", "60", "5", "1000", "", 6.78)>
    <InlineData("Levha - Sac", "1000", "2000", "3", "", 47.1)>
    <InlineData("Kare/Dikdörtgen Profiller", "40", "20", "2", "1000", 1.76)>
    Public Sub SekleGoreBirimVeToplamAgirlikHesaplanir(sekil As String, e0 As String, e1 As String, e2 As String, e3 As String, birim As Double)
        Dim f = Oturum.Ac("FrmAgirlikHesaplama")
        Sec(f, "Çelik", sekil)
        ' Picking a material must copy its density into txtOzkutle before any size is typed. Steel
        ' must read exactly 7.85.
        Assert.Equal(7.85D, Ekran.Al(Function() CDec(Uye(Of Control)(f, "txtOzkutle").Text)))
        ' Index i of this array goes into the control "ebat" & i, so e0..e3 fill ebat0..ebat3 in
        ' order.
        Dim ebatlar = {e0, e1, e2, e3}
        For i = 0 To 3
            ' Empty entries are skipped, so size fields a shape does not use are never typed into.
            ' The round bar uses only ebat0 and ebat1, for example.
            If ebatlar(i) <> "" Then Ekran.Yaz(Uye(Of Control)(f, "ebat" & i), ebatlar(i))
        Next
        ' The quantity is 3, so the total must be three times the unit weight. For the round bar
        ' that is 3 × 2.47 = 7.41.
        Ekran.Yaz(Uye(Of Control)(f, "txtmiktar"), "3")
        ' InlineData cannot hold Decimal, so the Double is converted. The comparison is exact, so
        ' the form's text must be rounded to the same two digits. For the plate, 1000 · 2000 · 3 ·
        ' 7.85 = 47.1 million, which matches 47.1 scaled down by a million.
        Assert.Equal(CDec(birim), Ekran.Al(Function() CDec(Uye(Of Control)(f, "agirlik2").Text)))
        Assert.Equal(CDec(birim) * 3, Ekran.Al(Function() CDec(Uye(Of Control)(f, "agirlik").Text)))
    End Sub

    ' Job: the material and the shape are picked from their drop-downs with the mouse, and the keyboard goes on working
    ' after it (the quantity is typed).
    <Fact>
    Public Sub MalzemeVeSekilFareIleSecilir()
        Dim f = Oturum.Ac("FrmAgirlikHesaplama")
        Dim materyal = Uye(Of DevExpress.XtraEditors.LookUpEdit)(f, "txtmateryal")
        Ekran.Yap(Sub() materyal.ShowPopup())
        ' The LookUpEdit's popup is searched for its ListView, and the row is clicked at its real
        ' on-screen position. This way the popup's own mouse handling does the selection.
        Dim lv = CType(Ekran.Bul(materyal, "list"), ListView)
        ' Bounds is read through Ekran.Al so that the row rectangle is taken while the popup is
        ' open. The click lands 10 pixels in from the left, at half the row's height.
        Dim satir = Ekran.Al(Function() lv.Items.Cast(Of ListViewItem).First(Function(x) x.Text = "Bakır").Bounds)
        Ekran.FareIleTikla(lv, New Point(satir.X + 10, satir.Y + satir.Height \ 2))
        ' Bakır must bring its own density, 8.9, proving that the mouse pick changed the material
        ' and not just the text.
        Assert.Equal(8.9D, Ekran.Al(Function() CDec(Uye(Of Control)(f, "txtOzkutle").Text)))
        Dim sekil = Uye(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "txtSekil")
        Ekran.Yap(Sub() sekil.ShowPopup())
        Dim lb = CType(Ekran.Bul(sekil, "list"), ListBox)
        satir = Ekran.Al(Function() lb.GetItemRectangle(lb.Items.IndexOf("Altı Köşe")))
        Ekran.FareIleTikla(lb, New Point(satir.X + 10, satir.Y + satir.Height \ 2))
        Assert.Equal("Altı Köşe", Ekran.Al(Function() sekil.Text))
        Dim miktar = Uye(Of Control)(f, "txtmiktar")
        ' Clicking into the quantity field after both popups have closed checks that keyboard
        ' input still reaches the form.
        Ekran.FareIleTikla(miktar, New Point(5, 5))
        Ekran.KlavyeIleYaz("7")
        Assert.Contains("7", Ekran.Al(Function() miktar.Text))
    End Sub

    ' Job: in the open drop-down the keyboard moves the highlight and Enter picks the row.
    <Fact>
    Public Sub MalzemeKlavyeIleSecilir()
        Dim f = Oturum.Ac("FrmAgirlikHesaplama")
        Dim materyal = Uye(Of DevExpress.XtraEditors.LookUpEdit)(f, "txtmateryal")
        ' Clicking the lookup opens its popup. The second item's text is read before any key is
        ' pressed, so the expected value does not depend on the current selection.
        Ekran.FareIleTikla(materyal, New Point(5, 5))
        Dim lv = CType(Ekran.Bul(materyal, "list"), ListView)
        Dim ikinci = Ekran.Al(Function() lv.Items(1).Text)
        ' Two Down presses move the highlight to the second row, and Return commits it. The popup
        ' must then be closed.
        Ekran.KlavyeIleBas("Down Down Return")
        Assert.Equal(ikinci, Ekran.Al(Function() materyal.Text))
        Assert.False(Ekran.Al(Function() materyal.IsPopupOpen))
    End Sub

    <Fact>
    Public Sub CtrlDeleteIleSilinenMateryalKaydedilinceKalkar()
        ' Sira 99 sets this row's position. The row carries the ZQ prefix so the cleanup removes
        ' it if the test fails before the delete is saved.
        Vt.Yap("INSERT INTO ERPMASTER..alloys(alloy,density,sira) VALUES('ZQ Silinecek',3,99)")
        Dim f = Oturum.Ac("FrmAgirlikHesaplama")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        Dim m = Ekran.FormBekle(Of AllaRex.FrmMateryalTanimlari)()
        Dim view = Uye(Of GridView)(m, "GridView1")
        ' The focused row is found by its alloy text rather than by a fixed index, because the
        ' list also holds the shared materials.
        Ekran.Yap(Sub() view.FocusedRowHandle = Enumerable.Range(0, view.DataRowCount).First(Function(r) view.GetRowCellValue(r, "alloy").ToString = "ZQ Silinecek"))
        ' Ctrl+Delete only removes the row from the grid. The database row must stay until
        ' SimpleButton1 saves and both prompts are answered.
        Ekran.Tus(Uye(Of Control)(m, "GridControl1"), Keys.Control Or Keys.Delete)
        Ekran.Tikla(Uye(Of Object)(m, "SimpleButton1"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal(0, Vt.Say("ERPMASTER..alloys", "alloy='ZQ Silinecek'"))
        ' Bakır must survive the save, which shows that only the deleted row was removed.
        Assert.Equal(1, Vt.Say("ERPMASTER..alloys", "alloy='Bakır'"))
    End Sub

    <Fact>
    Public Sub YeniMateryalKaydedilirVeHesaplamadaSecilir()
        Dim f = Oturum.Ac("FrmAgirlikHesaplama")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        Dim m = Ekran.FormBekle(Of AllaRex.FrmMateryalTanimlari)()
        Dim view = Uye(Of GridView)(m, "GridView1")
        ' The blank row for new entries is found by its empty alloy cell. First throws if the grid
        ' offers no such row.
        Dim bos = Ekran.Al(Function() Enumerable.Range(0, view.DataRowCount).First(Function(r) view.GetRowCellValue(r, "alloy").ToString = ""))
        Ekran.HucreYazSatirdanCik(view, bos, "alloy", "ZQ Titanyum")
        ' The density is typed with a comma as the decimal separator, and the database must then
        ' hold 4.5.
        Ekran.HucreYazSatirdanCik(view, bos, "density", "4,5")
        Ekran.Tikla(Uye(Of Object)(m, "SimpleButton1"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal(4.5D, CDec(Vt.Deger("SELECT density FROM ERPMASTER..alloys WHERE alloy='ZQ Titanyum'")))
        Assert.Equal(1, Vt.Say("ERPMASTER..alloys", "alloy='Çelik'"))
        ' All forms are closed and the calculator is opened fresh. This proves the new material is
        ' read from the database and not from the first form's list.
        Ekran.HepsiniKapat()
        Dim f2 = Oturum.Ac("FrmAgirlikHesaplama")
        Sec(f2, "ZQ Titanyum", "Levha - Sac")
        Assert.Equal(4.5D, Ekran.Al(Function() CDec(Uye(Of Control)(f2, "txtOzkutle").Text)))
    End Sub
End Class
