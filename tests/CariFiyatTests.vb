Imports AllaRex
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimCariFiyat with the lists it opens (FrmListStkFiyat) and FrmListCarFiyat.</summary>
Public Class CariFiyatTests
    Inherits EkranTesti

    ''' <summary>
    ''' The cleanup runs first, and then one stock card, ZQW2S1, is seeded. With only this card
    ''' matching, the prefix "ZQW2S" identifies exactly one card.
    ''' </summary>
    Public Sub New()
        Temizle()
        Vt.Yap("INSERT INTO STKKART (STKKOD, STKCINSI) VALUES ('ZQW2S1', 'ZQ Vida')")
    End Sub

    ''' <summary>
    ''' Every test code starts with ZQ or ZQW2, so these deletes cover price rows, stock, services,
    ''' stock prices, customers, depots and currency rows from earlier runs.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM CARFIYAT WHERE CARFIYKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKKART WHERE STKKOD LIKE 'ZQW2%'")
        Vt.Yap("DELETE FROM HIZMET WHERE HIZKOD LIKE 'ZQW2%'")
        Vt.Yap("DELETE FROM STKFIYAT WHERE STKFIYSTKKOD LIKE 'ZQW2%'")
        Vt.Yap("DELETE FROM CARKART WHERE CARKOD LIKE 'ZQW2%'")
        Vt.Yap("DELETE FROM DEPO WHERE DEPKOD LIKE 'ZQW2%'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQW2%'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTUR WHERE DOVTURKOD LIKE 'ZQW2%'")
    End Sub

    ''' <summary>
    ''' Opens the screen from the menu, which first lists the saved price lists: a saved list's code is picked there;
    ''' otherwise the list is closed with no pick and the blank new list's code and name are typed.
    ''' </summary>
    Private Shared Function Ac(kod As String, ByRef gv As GridView) As Form
        ' Whether the code is already saved is checked before opening, because that decides how
        ' the price-list picker shown first is handled.
        Dim kayitli = Vt.Say("CARFIYAT", "CARFIYKOD=@p0", {kod}) > 0
        ' Opening is only started here. The list of saved price lists appears first and must be
        ' dealt with before acilan() can return the form.
        Dim acilan = Oturum.AcBaslat("FrmTanimCariFiyat")
        Dim l = Ekran.FormBekle(Of FrmListCarFiyat)()
        If kayitli Then
            Ekran.Yaz(Uye(Of Control)(l, "txtAra"), kod)
            ' Enter on the filtered grid picks the saved list, so the form loads its header and
            ' rows.
            Ekran.Tus(Uye(Of Control)(l, "GridControl1"), Keys.Enter)
        Else
            ' Closing the list without a pick leaves the form blank, and the code and name are
            ' then typed in.
            Ekran.Kapat(l)
        End If
        Dim f = acilan()
        If Not kayitli Then
            Ekran.Yaz(Uye(Of Control)(f, "txtGrupKodu"), kod)
            Ekran.Yaz(Uye(Of Control)(f, "txtGrupAdi"), "ZQ Bayi")
        End If
        ' The rows grid is passed back through ByRef, so callers get both the form and its grid.
        gv = Uye(Of GridView)(f, "GridViewCarFiyat")
        Return f
    End Function

    Private Shared Sub Kaydet(f As Form)
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem1"))
    End Sub

    <Fact>
    Public Sub KodYazilincaKartBulunurKaydedilirYenidenAcilir()
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF1", gv)
        Dim i = BosSatir(gv, "CARFIYSTKKOD")
        HucreYaz(gv, i, "CARFIYSTKTIP", "1")
        ' The partial code "ZQW2S" matches only ZQW2S1 at this point. The cell must then be
        ' completed to the full code and fill the stock name.
        HucreYaz(gv, i, "CARFIYSTKKOD", "ZQW2S")
        Assert.Equal("ZQW2S1", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYSTKKOD")))
        Assert.Equal("ZQ Vida", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYSTKCINS")))
        HucreYaz(gv, i, "CARFIYTUTAR", "12")
        ' A discount of 5 goes into CARFIYISKYUZ2, and the saved row must hold it together with
        ' the amount of 12.
        HucreYaz(gv, i, "CARFIYISKYUZ2", "5")
        Kaydet(f)
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Dim dt = Vt.Tablo("SELECT CARFIYADI, CARFIYITEMNO, CARFIYSTKTIP, CARFIYSTKKOD, CARFIYTUTAR, CARFIYISKYUZ2 FROM CARFIYAT WHERE CARFIYKOD='ZQF1'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ZQ Bayi", dt.Rows(0)(0))
        ' The item number and the card type must both be saved as 1.
        Assert.Equal({1, 1}, {CInt(dt.Rows(0)(1)), CInt(dt.Rows(0)(2))})
        Assert.Equal("ZQW2S1", dt.Rows(0)(3))
        Assert.Equal({12D, 5D}, {CDec(dt.Rows(0)(4)), CDec(dt.Rows(0)(5))})

        ' opened again, the saved list picked from the price lists comes with its header and only its own rows, and a save
        ' keeps them
        Vt.Yap("INSERT INTO CARFIYAT (CARFIYKOD, CARFIYADI, CARFIYITEMNO, CARFIYSTKTIP, CARFIYSTKKOD) VALUES ('ZQF0', 'ZQ Başka', 1, 1, 'ZQW2S1')")
        Dim gv2 As GridView = Nothing
        Dim g = Ac("ZQF1", gv2)
        Assert.Equal({"ZQF1", "ZQ Bayi"}, {AlanMetni(g, "txtGrupKodu"), AlanMetni(g, "txtGrupAdi")})
        ' Only rows with a code are counted, which leaves out blank entry rows. Exactly one must
        ' remain, so ZQF0's row did not leak in.
        Assert.Equal(1, Ekran.Al(Function() Enumerable.Range(0, gv2.DataRowCount).Count(Function(x) gv2.GetRowCellValue(x, "CARFIYSTKKOD").ToString <> "")))
        Dim j = SatirBul(gv2, "CARFIYSTKKOD", "ZQW2S1")
        Assert.Equal("ZQ Vida", Ekran.Al(Function() gv2.GetRowCellValue(j, "CARFIYSTKCINS").ToString))
        Kaydet(g)
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        ' After the second save, ZQF1 must still have one row under one name. The save must not
        ' duplicate rows or split the name.
        Assert.Equal("ZQ Bayi|1", String.Join(";", Vt.Tablo("SELECT CARFIYADI, COUNT(*) FROM CARFIYAT WHERE CARFIYKOD='ZQF1' GROUP BY CARFIYADI").Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString & "|" & x(1).ToString)))

        ' the list of customer prices finds the row and hands it back
        Dim l = Oturum.Ac("FrmListCarFiyat")
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQF1")
        Ekran.Tus(Uye(Of Control)(l, "GridControl1"), Keys.Enter)
        ' The list returns its pick through Result. The first entry must carry the saved stock
        ' code and the amount of 12.
        Dim r = CType(l, FrmListCarFiyat).Result
        Assert.Equal("ZQW2S1", r(0).FiyStkKod)
        Assert.Equal(12D, r(0).FiyTutar)
    End Sub

    <Fact>
    Public Sub KayitliSatirlarYenidenKaydedilinceDegerleriniKorur()
        ' This row has VAT number, VAT flag and start date columns that the test never touches.
        ' Saving without edits must keep them unchanged.
        Vt.Yap("INSERT INTO CARFIYAT (CARFIYKOD, CARFIYADI, CARFIYITEMNO, CARFIYSTKTIP, CARFIYSTKKOD, CARFIYTUTAR, CARFIYKDVNO, CARFIYKDVFLAG, CARFIYBASTAR) " &
               "VALUES ('ZQF7', 'ZQ Eski', 1, 1, 'ZQW2S1', 15, 2, 1, '2026-01-31')")
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF7", gv)
        Kaydet(f)
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Dim dt = Vt.Tablo("SELECT CARFIYSTKKOD, CARFIYTUTAR, CARFIYKDVNO, CARFIYKDVFLAG, CARFIYBASTAR FROM CARFIYAT WHERE CARFIYKOD='ZQF7'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ZQW2S1", dt.Rows(0)(0))
        Assert.Equal({15D, 2D, 1D}, {CDec(dt.Rows(0)(1)), CDec(dt.Rows(0)(2)), CDec(dt.Rows(0)(3))})
        ' Only the date part is compared, so a time part stored with it does not matter.
        Assert.Equal(New Date(2026, 1, 31), CDate(dt.Rows(0)(4)).Date)
    End Sub

    <Fact>
    Public Sub FiyatNoStokFiyatlarindanSecilir()
        ' The stock price has an empty depot and price number "3". This is the price the stock
        ' price list must offer for ZQW2S1.
        Vt.Yap("INSERT INTO STKFIYAT (STKFIYSTKKOD, STKFIYDEPKOD, STKFIYNO, STKFIYTUTAR) VALUES ('ZQW2S1', '', '3', 9)")
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF2", gv)
        Dim i = BosSatir(gv, "CARFIYSTKKOD")
        HucreYaz(gv, i, "CARFIYSTKTIP", "1")
        HucreYaz(gv, i, "CARFIYSTKKOD", "ZQW2S1")
        Ekran.Calistir(Sub()
                           gv.FocusedColumn = gv.Columns("CARFIYNO")
                           gv.ShowEditor()
                       End Sub)
        ' The CARFIYNO editor is cast to ButtonEdit, and clicking its first button opens
        ' FrmListStkFiyat.
        Dim ed = Ekran.Al(Function() CType(gv.ActiveEditor, ButtonEdit))
        Ekran.Yap(Sub() ed.PerformClick(ed.Properties.Buttons(0)))
        Dim l = Ekran.FormBekle(Of FrmListStkFiyat)()
        Assert.NotNull(l)
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        ' CloseEditor posts the value the pick left in the editor to the row, and only then can
        ' the cell be read.
        Ekran.Yap(Sub() gv.CloseEditor())
        Assert.Equal("3", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYNO").ToString))
    End Sub

    ''' <summary>A cell's button opens its pick-list; the picked code lands in the cell (a stock also brings its name).</summary>
    <Theory>
    <InlineData("CARFIYSTKKOD", "ZQW2S1")>
    <InlineData("CARFIYDEPKOD", "ZQW2DEP")>
    <InlineData("CARFIYDOVKOD", "ZQW2D")>
    <InlineData("CARFIYDOVTUR", "ZQW2T")>
    Public Sub HucreDugmesiListedenSecer(alan As String, kod As String)
        ' These inserts seed a depot, a currency and a currency type whose codes match the
        ' InlineData rows, so every column's pick-list has a ZQW2 entry to find.
        Vt.Yap("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES ('ZQW2DEP', 'ZQ Depo')")
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI) VALUES (992, 'ZQW2D', 'ZQ Dolar')")
        Vt.Yap("INSERT INTO ERPMASTER..DOVTUR (DOVTURSNO, DOVTURKOD, DOVTURADI) VALUES (992, 'ZQW2T', 'ZQ Efektif')")
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF6", gv)
        Dim i = BosSatir(gv, "CARFIYSTKKOD")
        HucreYaz(gv, i, "CARFIYSTKTIP", "1")
        Ekran.Calistir(Sub()
                           gv.FocusedColumn = gv.Columns(alan)
                           gv.ShowEditor()
                       End Sub)
        Dim ed = Ekran.Al(Function() CType(gv.ActiveEditor, ButtonEdit))
        Ekran.Yap(Sub() ed.PerformClick(ed.Properties.Buttons(0)))
        ' The pick-list is awaited as any modal form, because its type differs by column.
        Dim l = Ekran.ModalBekle()
        ' Filtering by the code leaves the wanted row for the double-click to pick.
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), kod)
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        Ekran.Yap(Sub() gv.CloseEditor())
        Assert.Equal(kod, Ekran.Al(Function() gv.GetRowCellValue(i, alan).ToString))
        ' Only the stock column also fills the name, CARFIYSTKCINS.
        If alan = "CARFIYSTKKOD" Then Assert.Equal("ZQ Vida", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYSTKCINS").ToString))
    End Sub

    ' Job: a typed stock or service code that is not exactly one card opens that card list; the picked card fills the code and the name.
    <Fact>
    Public Sub BirdenCokEslesenStokListedenSecilir()
        ' A second stock is added, so "ZQW2S" now matches two cards and the stock list opens
        ' instead of completing the code.
        Vt.Yap("INSERT INTO STKKART (STKKOD, STKCINSI) VALUES ('ZQW2S2', 'ZQ Somun')")
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF8", gv)
        Dim i = BosSatir(gv, "CARFIYSTKKOD")
        HucreYaz(gv, i, "CARFIYSTKTIP", "1")
        HucreYaz(gv, i, "CARFIYSTKKOD", "ZQW2S")
        Dim l = Ekran.FormBekle(Of ObredexStokForms.FrmListStk)()
        Assert.NotNull(l)
        Ekran.SecVeCiftTikla(l, "GridView1", "STKKOD", "ZQW2S2")
        Assert.Equal("ZQW2S2|ZQ Somun", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYSTKKOD").ToString & "|" & gv.GetRowCellValue(i, "CARFIYSTKCINS").ToString))
        ' A service row opens the service list instead.
        Vt.Yap("INSERT INTO HIZMET (HIZKOD, HIZADI) VALUES ('ZQW2H1', 'ZQ Montaj'), ('ZQW2H2', 'ZQ Nakliye')")
        i = BosSatir(gv, "CARFIYSTKKOD")
        ' Type 5 is the service type. The same prefix rule then opens FrmListHizmet, where "ZQW2H"
        ' matches two services.
        HucreYaz(gv, i, "CARFIYSTKTIP", "5")
        HucreYaz(gv, i, "CARFIYSTKKOD", "ZQW2H")
        Ekran.SecVeCiftTikla(Ekran.FormBekle(Of FrmListHizmet)(), "GridViewHizList", "HIZKOD", "ZQW2H2")
        Assert.Equal("ZQW2H2|ZQ Nakliye", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYSTKKOD").ToString & "|" & gv.GetRowCellValue(i, "CARFIYSTKCINS").ToString))
    End Sub

    ' Job: the customer tab shows while a price list code is typed and hides when the code is cleared.
    <Fact>
    Public Sub CariSekmesiKodVarkenGorunur()
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF9", gv)
        Dim sekme = Uye(Of DevExpress.XtraTab.XtraTabPage)(f, "XtraTabPage2")
        Assert.True(Ekran.Al(Function() sekme.PageVisible))
        ' Emptying the code must hide the customer tab.
        Ekran.Yaz(Uye(Of Control)(f, "txtGrupKodu"), "")
        Assert.False(Ekran.Al(Function() sekme.PageVisible))
    End Sub

    <Fact>
    Public Sub KodYazilinFiyatListesininCarileriGorunur()
        ' CARLISFIYNO links this customer to list ZQF3, so it must be the only customer shown.
        Vt.Yap("INSERT INTO CARKART (CARKOD, CARUNVAN, CARLISFIYNO) VALUES ('ZQW2C1', 'ZQ Ticaret', 'ZQF3')")
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF3", gv)
        ' Leaving the code field is what fills the customer grid.
        Ekran.Ayril(Uye(Of Control)(f, "txtGrupKodu"))
        Dim cv = Uye(Of GridView)(f, "GridViewCariBilgi")
        Assert.Equal(1, Ekran.Al(Function() cv.DataRowCount))
        Assert.Equal("ZQ Ticaret", Ekran.Al(Function() cv.GetRowCellValue(0, "CARUNVAN").ToString))
    End Sub

    <Fact>
    Public Sub FiyatKoduIstenir()
        Dim gv As GridView = Nothing
        ' A blank code is typed in, and the save must then ask for a price code.
        Dim f = Ac("", gv)
        Kaydet(f)
        Assert.Equal("Lütfen Fiyat Kodu Belirtiniz ...", Ekran.Cevapla("OK"))
    End Sub

    <Fact>
    Public Sub KartTipiOlmadanKodYazilamaz()
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF4", gv)
        Dim i = BosSatir(gv, "CARFIYSTKKOD")
        ' No card type is set on this row before the code is typed into the editor.
        Ekran.Calistir(Sub()
                           gv.FocusedRowHandle = i
                           gv.FocusedColumn = gv.Columns("CARFIYSTKKOD")
                           gv.ShowEditor()
                       End Sub)
        Dim ed = Ekran.Al(Function() gv.ActiveEditor)
        Ekran.Yaz(ed, "ZQW2S1")
        Ekran.Tus(ed, Keys.Enter)
        Assert.Equal("Lütfen Kart Tipi Seçiniz ...", Ekran.Cevapla("OK"))
        ' After the one warning is acknowledged, no second message may follow, and the cell must
        ' stay empty.
        Assert.Null(Ekran.MesajBekle(1))
        Assert.Equal("", Ekran.Al(Function() gv.GetRowCellValue(i, "CARFIYSTKKOD").ToString))
    End Sub

    ''' <summary>A row the save refuses: the message shows and nothing is written.</summary>
    <Theory>
    <InlineData("1", "ZQYOK", "", "Belirtmiş Olduğunuz Ürün Kartı Tabloda Bulunamadı ...")>
    <InlineData("2", "ZQYOK", "", "Belirtmiş Olduğunuz Ürün Grubu Tabloda Bulunamadı ...")>
    <InlineData("5", "ZQYOK", "", "Belirtmiş Olduğunuz Hizmet Kartı Tabloda Bulunamadı ...")>
    <InlineData("1", "", "", "Lütfen Kart Seçimi Yapınız ...")>
    <InlineData("", "ZQW2S1", "", "Lütfen Kart Tipi Seçimi Yapınız ...")>
    <InlineData("1", "ZQW2S1", "ZQDEPYOK", "Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...")>
    Public Sub HataliSatirKaydedilmez(tip As String, kod As String, depo As String, ileti As String)
        Dim gv As GridView = Nothing
        Dim f = Ac("ZQF5", gv)
        Dim i = BosSatir(gv, "CARFIYSTKKOD")
        ' the row's values as a user leaves them: a type, a code (the card search runs; its picker is cancelled)
        Ekran.Yap(Sub() gv.SetRowCellValue(i, "CARFIYSTKTIP", If(tip = "", "1", tip)))
        If kod <> "" Then Ekran.Yap(Sub() gv.SetRowCellValue(i, "CARFIYSTKKOD", kod))
        ' When the code matches no single card, a picker may open. It is cancelled so that the
        ' typed value stays in the row.
        Dim m = Ekran.ModalBekle(0.5)
        If m IsNot Nothing Then Ekran.Calistir(Sub() m.DialogResult = DialogResult.Cancel) : Ekran.Bekle()
        ' The type is cleared only after the search has run. This leaves a row with a code but no
        ' type.
        If tip = "" Then Ekran.Yap(Sub() gv.SetRowCellValue(i, "CARFIYSTKTIP", DBNull.Value))
        Ekran.Yap(Sub() gv.SetRowCellValue(i, "CARFIYDEPKOD", depo))
        Kaydet(f)
        Assert.Equal(ileti, Ekran.Cevapla("OK"))
        ' The refused save must write no row at all for ZQF5.
        Assert.Equal(0, Vt.Say("CARFIYAT", "CARFIYKOD='ZQF5'"))
    End Sub
End Class
