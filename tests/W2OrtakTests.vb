Imports AllaRex
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Enums
Imports Xunit

''' <summary>
''' How the W2 tests open a screen: a main-menu entry through the main window, the others as their callers do
''' (pick-lists and cards as dialogs, the licence list modeless, the export screen from a list's export button); the
''' exchange-rate list reads the tests' feed file.
''' </summary>
Friend Module W2Ekran
    ''' <summary>
    ''' Maps a screen name to the way its caller opens it. Dialog cases build the form with fixed
    ''' constructor arguments and return the Form of what Oturum.DiyalogAc gives back.
    ''' </summary>
    Public Function Ac(ad As String) As Form
        Select Case ad
            Case "FrmListDovizKod" : Return Oturum.DiyalogAc(Function() New FrmListDovizKod).Form
            Case "FrmListDovizTur" : Return Oturum.DiyalogAc(Function() New FrmListDovizTur).Form
            ' Pick-lists that need a module or code take fixed values here: Stok for document
            ' numbers, Depolar for special codes, and so on.
            Case "FrmListEvrakNo" : Return Oturum.DiyalogAc(Function() New FrmListEvrakNo(Moduller.Stok)).Form
            Case "FrmListOzkod" : Return Oturum.DiyalogAc(Function() New FrmListOzkod(2, Moduller.Depolar)).Form
            Case "FrmListStkBirim" : Return Oturum.DiyalogAc(Function() New FrmListStkBirim).Form
            Case "FrmListStkFiyat" : Return Oturum.DiyalogAc(Function() New FrmListStkFiyat("ZQW2STK")).Form
            Case "FrmListStkFiyatTip" : Return Oturum.DiyalogAc(Function() New FrmListStkFiyatTip(FrmListStkFiyatTip.FiyTip.Satis)).Form
            Case "FrmListHizmet" : Return Oturum.DiyalogAc(Function() New FrmListHizmet(True)).Form
            ' the list mode (toolbar shown), as the main window opens it
            Case "FrmListHizmet_Liste" : Return Oturum.Ac("FrmListHizmet")
            Case "FrmListDizaynTip" : Return Oturum.DiyalogAc(Function() New FrmListDizaynTip(Design.Moduller.Depolar, "ZQ7", "", "")).Form
            Case "FrmKayitBilgi" : Return Oturum.DiyalogAc(Function() New FrmKayitBilgi(Moduller.Hizmet, 0, "ZQW2H")).Form
            Case "FrmMateryalTanimlari" : Return Oturum.DiyalogAc(Function() New FrmMateryalTanimlari(False)).Form
            ' The licence list is shown modeless through Ekran rather than as a dialog.
            Case "FrmLisans" : Return Ekran.Goster(Function() Ekran.Kaydet(New FrmLisans))
            ' The export screen has no entry of its own here. It is reached by pressing
            ' FrmListCarGrup's first header button, and the wait returns the FrmExport that press
            ' opens.
            Case "FrmExport"
                Dim g = CType(Ekran.Bul(Oturum.Ac("FrmListCarGrup"), "GroupControl2"), GroupControl)
                Ekran.Yap(Sub() g.PerformButtonClick(g.CustomHeaderButtons(0)))
                Return Ekran.FormBekle(Of FrmExport)(5)
            Case "FrmListDovizKurlari"
                ' The feed setting points at the tests' feed file before the exchange-rate list
                ' opens and reads it.
                Oturum.FeedAyari(Oturum.FeedDosyasi())
                Return Oturum.Ac(ad)
            ' the main window's entries that ask first: the countries' list itself; the saved price lists, closed for a blank list
            Case "FrmListBolgeAdres"
                ' The main window's entry shows this list and does not hand it back, so the test
                ' starts the entry and waits for the form instead.
                Oturum.AcBaslat(ad)
                Return Ekran.FormBekle(Of FrmListBolgeAdres)()
            Case "FrmTanimCariFiyat"
                ' AcBaslat gives back a function for the price screen. It is called only after the
                ' saved price lists shown first have been closed.
                Dim acilan = Oturum.AcBaslat(ad)
                Ekran.Kapat(Ekran.FormBekle(Of FrmListCarFiyat)())
                Return acilan()
            Case Else : Return Oturum.Ac(ad)
        End Select
    End Function
End Module

''' <summary>What every list screen shares: Escape closes a pick-list, refresh re-reads the list, the search box's button clears it.</summary>
Public Class W2OrtakTests
    Inherits EkranTesti

    ''' <summary>
    ''' Clears ZQ leftovers before each test, since the refresh and search tests assert that certain
    ''' codes are absent at first.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' Activity rows go first: the subquery finds them by their notification's ID, so deleting
        ' TBILDIRIM before them would leave them unreachable by this query.
        Vt.Yap("DELETE FROM TBILDIRIMAKT WHERE BILDIRIMID IN (SELECT ID FROM TBILDIRIM WHERE ACIKLAMA LIKE 'ZQW2%')")
        Vt.Yap("DELETE FROM TBILDIRIM WHERE ACIKLAMA LIKE 'ZQW2%'")
        ' The ZQ% prefixes cover every code the InlineData below inserts (ZQW2H, ZQW2I, ZQW21,
        ' ZQW22 and the others).
        Vt.Yap("DELETE FROM HIZMET WHERE HIZKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..ISTISNALAR WHERE ISTKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ISYKART WHERE ISYKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM EFATSURUCU WHERE EFATSURKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TASKART WHERE TASKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TGTIPKOD WHERE GTIPKODU LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM EFATARAC WHERE EFATARACPLAKA LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM ERPMASTER..TKULDETAY WHERE KULKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM TOPERATOR WHERE OPRKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM MUHSINIFGRUP WHERE MUHSGKOD LIKE 'ZQ%'")
    End Sub

    ' A key pressed on the screen as Windows hands it over: the form's shortcuts (ProcessCmdKey) see it first.
    Private Shared Sub KisayolaBas(f As Form, tus As Keys)
        Ekran.Yap(Sub()
                      ' Uses the focused control, or the form itself when nothing has focus, as
                      ' the receiver of the message.
                      Dim c = If(f.ActiveControl, f)
                      ' 0x100 is WM_KEYDOWN with the key code in wParam. PreProcessMessage lets
                      ' the form's command-key handling see it before any control does.
                      c.PreProcessMessage(Message.Create(c.Handle, &H100, CType(tus, IntPtr), IntPtr.Zero))
                  End Sub)
    End Sub

    ' Escape on a pick-list's grid (the grid key handlers; FrmKayitBilgi: its bar's Escape shortcut) closes it without a pick.
    <Theory>
    <InlineData("FrmListBolgeAdres", "GridControl1")>
    <InlineData("FrmListCarFiyat", "GridControl1")>
    <InlineData("FrmListCarGrup", "GridControl1")>
    <InlineData("FrmListCekSen", "GridControl1")>
    <InlineData("FrmListDovizTur", "GridControl1")>
    <InlineData("FrmListEvrakNo", "GridControl1")>
    <InlineData("FrmListKulKart", "GridControl1")>
    <InlineData("FrmListMasMer", "GridControl1")>
    <InlineData("FrmListMuhSinifGrup", "GridControl1")>
    <InlineData("FrmListOperator", "GridControl1")>
    <InlineData("FrmListOzkod", "GridControl1")>
    <InlineData("FrmListSatici", "GridControl1")>
    <InlineData("FrmListSirket", "GridControl1")>
    <InlineData("FrmListStkBirim", "GridControl1")>
    <InlineData("FrmListStkFiyat", "GridControl1")>
    <InlineData("FrmListStkFiyatTip", "GridControl1")>
    <InlineData("FrmListVerdaire", "GridControl1")>
    <InlineData("FrmListIstisna", "GridControl1")>
    <InlineData("FrmListOdeme", "GridControl1")>
    <InlineData("FrmListSurucu", "GridControl1")>
    <InlineData("FrmListTasiyici", "GridControl1")>
    <InlineData("FrmListDovKurGecmis", "GridControl1")>
    <InlineData("FrmLisans", "GridControl1")>
    <InlineData("FrmListDizaynTip", "GridControl3")>
    <InlineData("FrmKayitBilgi", "")>
    <InlineData("FrmTanimCarGrup", "GridControl1")>
    <InlineData("FrmTanimCekSenPozisyon", "GridControl1")>
    <InlineData("FrmTanimMasMer", "GridControl1")>
    <InlineData("FrmTanimDetay_Stok_1", "GridControl1")>
    <InlineData("FrmTanimDizaynTip", "GridControl1")>
    Public Sub EscapeSecmedenKapatir(ad As String, kontrol As String)
        Dim f = W2Ekran.Ac(ad)
        ' An empty control name sends Escape as a form shortcut; otherwise Escape goes to the
        ' named grid's key handling.
        If kontrol = "" Then KisayolaBas(f, Keys.Escape) Else Ekran.Tus(Uye(Of Control)(f, kontrol), Keys.Escape)
        Assert.False(Ekran.Al(Function() f.Visible))
        ' Closing without a pick must not leave DialogResult.OK.
        Assert.NotEqual(DialogResult.OK, Ekran.Al(Function() f.DialogResult))
        ' Forms with a public Result field that is a list must leave it empty. The ?. and TryCast
        ' skip this check for forms without such a field.
        Dim sonuc = TryCast(f.GetType().GetField("Result")?.GetValue(f), IList)
        If sonuc IsNot Nothing Then Assert.Empty(sonuc)
    End Sub

    ' Refresh re-reads the list: a row added after the screen opened shows after the press.
    <Theory>
    <InlineData("FrmBildirimlerim", "btnYenile", "GridViewGelenBildirimler", "ACIKLAMA", "ZQW2 yeni", "INSERT INTO TBILDIRIM (MODUL, KONU, TIPI, ACIKLAMA, ICERIK, KYTKOD, OLUSTURAN, KYTREFNO, KYTSIRANO) VALUES (0, 1, 1, 'ZQW2 yeni', '', '', 'ZQK9', 0, 0); INSERT INTO TBILDIRIMAKT (BILDIRIMID, KULKOD, OKUNDU) SELECT MAX(ID), 'ADMIN', 0 FROM TBILDIRIM WHERE ACIKLAMA = 'ZQW2 yeni'")>
    <InlineData("FrmListHizmet_Liste", "btnYenile", "GridViewHizList", "HIZKOD", "ZQW2H", "INSERT INTO HIZMET (HIZKOD, HIZADI) VALUES ('ZQW2H', 'ZQ Hizmet')")>
    <InlineData("FrmListIstisna", "btnYenile", "GridViewIstisna", "ISTKOD", "ZQW2I", "INSERT INTO ERPMASTER..ISTISNALAR (ISTKOD, ISTMADDENO, ISTACIKLAMA) VALUES ('ZQW2I', '1', 'ZQ İstisna')")>
    <InlineData("FrmListIsyeri", "btnYenile", "GridViewIsyeriList", "ISYKOD", "ZQW2Y", "INSERT INTO ISYKART (ISYKOD, ISYUNVAN, ISYSEVNO) VALUES ('ZQW2Y', 'ZQ İşyeri', 1)")>
    <InlineData("FrmListSurucu", "btnYenile", "GridViewSurucuList", "EFATSURKOD", "ZQW2S", "INSERT INTO EFATSURUCU (EFATSURKOD, EFATSURADI, EFATSURSOYADI, EFATSURTCKIMLIKNO, EFATSURARACPLAKA, EFATSURCALFLAG) VALUES ('ZQW2S', 'Can', 'Er', '111', '', 1)")>
    <InlineData("FrmListTasiyici", "btnYenile", "GridView1", "TASKOD", "ZQW2T", "INSERT INTO ERPMASTER..TASKART (TASKOD, TASUNVAN, TASCALFLAG) VALUES ('ZQW2T', 'ZQ Taşıyıcı', 1)")>
    <InlineData("FrmTanDovKur", "btnYenile", "GridViewDovKur", "DOVTANKOD", "ZQW2D", "INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI, DOVTANESLKOD) VALUES (995, 'ZQW2D', 'ZQ Para', 'ZQW2E')")>
    <InlineData("FrmTanGTIP", "btnYenile", "GridViewGTIPTanim", "GTIPKODU", "ZQW2G", "INSERT INTO ERPMASTER..TGTIPKOD (GTIPKODU, GTIPMALGRUPTANIM, BIRIM) VALUES ('ZQW2G', 'ZQ Atlar', 'ADET')")>
    <InlineData("FrmListAracPlaka", "BarButtonItem3", "GridViewListAracPlaka", "EFATARACPLAKA", "ZQW2A", "INSERT INTO EFATARAC (EFATARACPLAKA, EFATARACMARKA, EFATARACMODEL, EFATARACSURKOD) VALUES ('ZQW2A', 'Marka', 'Model', '')")>
    Public Sub YenileListeyiYenidenOkur(ad As String, dugme As String, gorunum As String, alan As String, deger As String, ekle As String)
        Dim f = W2Ekran.Ac(ad)
        ' The row is inserted after the screen has loaded, so the first read must lack it. One
        ' case runs two statements, a notification and its unread row for ADMIN.
        Vt.Yap(ekle)
        Assert.DoesNotContain(deger, Ekran.Degerler(f, gorunum, alan))
        ' The refresh control is a button on most screens and a bar item on FrmListAracPlaka.
        Ekran.Tikla(Uye(Of Object)(f, dugme))
        Assert.Contains(deger, Ekran.Degerler(f, gorunum, alan))
    End Sub

    ' FrmListDovizKurlari's refresh reads the feed again: a currency the feed gained since the screen opened shows.
    <Fact>
    Public Sub DovizKurlariYenileKaynagiYenidenOkur()
        Dim f = W2Ekran.Ac("FrmListDovizKurlari")
        Dim yol = Oturum.FeedDosyasi()
        ' Rewrites the feed file in place, turning ZQB into ZQY. The open screen only sees the
        ' change if refresh reads the file again.
        IO.File.WriteAllText(yol, IO.File.ReadAllText(yol).Replace("ZQB", "ZQY"))
        Assert.DoesNotContain("ZQY", Ekran.Degerler(f, "GridViewDovKurList", "Kisaltma"))
        Ekran.Tikla(Uye(Of Object)(f, "btnYenile"))
        Assert.Contains("ZQY", Ekran.Degerler(f, "GridViewDovKurList", "Kisaltma"))
    End Sub

    ' The search box's button (txtara_ButtonClick, txtAra_ButtonClick, TxtAra_ButtonClick) empties it and lists all again.
    ' ek: further columns the list filters on ("COL=value;...").
    <Theory>
    <InlineData("FrmListHizmet", "HIZMET", "HIZKOD", "HIZADI", "GridViewHizList", "")>
    <InlineData("FrmListKulKart", "ERPMASTER..TKULDETAY", "KULKOD", "KULADI", "GridViewListKulkart", "KULFLAG=1")>
    <InlineData("FrmListOperator", "TOPERATOR", "OPRKOD", "OPRADISOYADI", "GridViewListOperator", "OPRDURUM=1")>
    <InlineData("FrmListMuhSinifGrup", "MUHSINIFGRUP", "MUHSGKOD", "MUHSGADI1", "GridView1", "")>
    Public Sub AramaDugmesiTemizler(ad As String, tablo As String, kod As String, adAlani As String, gorunum As String, ek As String)
        ' Splits ek into name/value pairs. For example, "KULFLAG=1" gives one pair, and an empty
        ' ek gives none.
        Dim ekler = ek.Split({";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) x.Split("="c)).ToList()
        For Each satir In {({"ZQW21", "Zqalfa Kayıt"}), ({"ZQW22", "Zqbeta Kayıt"})}
            ' Code and name go in as @p0 and @p1; extra values are spliced in raw. For TOPERATOR
            ' this yields: INSERT INTO TOPERATOR (OPRKOD,OPRADISOYADI,OPRDURUM) VALUES (@p0,
            ' @p1,1).
            Vt.Yap("INSERT INTO " & tablo & " (" & String.Join(",", {kod, adAlani}.Concat(ekler.Select(Function(x) x(0)))) & ") VALUES (@p0, @p1" &
                   String.Concat(ekler.Select(Function(x) "," & x(1))) & ")", satir(0), satir(1))
        Next
        Dim f = W2Ekran.Ac(ad)
        Dim kutu = Uye(Of ButtonEdit)(f, "txtAra")
        ' Typed in lower case against the stored "Zqbeta Kayıt". Only ZQW21 is then asserted
        ' absent.
        Ekran.Yaz(kutu, "zqbeta")
        Assert.DoesNotContain("ZQW21", Ekran.Degerler(f, gorunum, kod))
        ' Presses the search box's first button, which runs the screen's clear handler.
        Ekran.Yap(Sub() kutu.PerformClick(kutu.Properties.Buttons(0)))
        Assert.Equal("", Ekran.Al(Function() kutu.Text))
        ' Both seeded rows are listed again once the box is empty.
        Assert.Contains("ZQW21", Ekran.Degerler(f, gorunum, kod))
        Assert.Contains("ZQW22", Ekran.Degerler(f, gorunum, kod))
    End Sub
End Class
