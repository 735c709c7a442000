Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>The exchange-rate screens: rate entry (FrmTanDovKur), today's feed, history and the rate-type list.</summary>
Public Class DovizTests
    Inherits EkranTesti

    ' A day of the tests' own: FrmTanDovKur's save replaces every rate of the date shown.
    Shared ReadOnly Gun As New Date(2001, 2, 3)

    ''' <summary>
    ''' Each test starts cleared, with two currencies, 901 and 902; the grid rows are found by their
    ''' equivalent codes ZQA and ZQB, and the stored rates are read by the same codes.
    ''' </summary>
    Public Sub New()
        Temizle()
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN(DOVTANSNO,DOVTANKOD,DOVTANADI,DOVTANCARPAN,DOVTANBOLEN,DOVTANESLKOD) VALUES(901,'ZQ1','ZQ Doları',1,1,'ZQA')")
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN(DOVTANSNO,DOVTANKOD,DOVTANADI,DOVTANCARPAN,DOVTANBOLEN,DOVTANESLKOD) VALUES(902,'ZQ2','ZQ Avrosu',1,1,'ZQB')")
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQ%'")
        ' Rates before 2002 go too, not only ZQ ones: saving Gun writes every rate of that day,
        ' and the navigation test adds January 2001 days.
        Vt.Yap("DELETE FROM ERPMASTER..DOVHAR WHERE DOVHARKOD LIKE 'ZQ%' OR DOVHARTAR<'20020101'")
        Vt.Yap("DELETE FROM ERPMASTER..DOVTUR WHERE DOVTURKOD LIKE 'ZQ%'")
    End Sub

    ''' <summary>
    ''' Scans the view's data rows on the UI thread for the first whose cell text equals deger
    ''' exactly, without trimming; -1 when none does.
    ''' </summary>
    Private Shared Function Satir(view As GridView, alan As String, deger As String) As Integer
        Return Ekran.Al(Function()
                            For i = 0 To view.DataRowCount - 1
                                If view.GetRowCellValue(i, alan).ToString = deger Then Return i
                            Next
                            Return -1
                        End Function)
    End Function

    ''' <summary>
    ''' The stored rate of one kind and code on Gun; the code defaults to ZQA, the first test
    ''' currency.
    ''' </summary>
    Private Shared Function Kur(tur As String, Optional kod As String = "ZQA") As Object
        Return Vt.Deger("SELECT DOVHARTUT FROM ERPMASTER..DOVHAR WHERE DOVHARKOD=@p0 AND DOVHARTUR=@p1 AND DOVHARTAR=@p2", kod, tur, Gun)
    End Function

    Private Function KurEkrani() As Form
        Dim f = Oturum.Ac("FrmTanDovKur")
        ' Setting EditValue on the UI thread moves the screen to Gun, so the grid reads and saves
        ' below concern the tests' own day.
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.DateEdit)(f, "txtTarih").EditValue = Gun)
        Return f
    End Function

    <Fact>
    Public Sub KurGirisiKaydedilirVeYenidenAcilincaGorunur()
        Dim f = KurEkrani()
        Dim view = Uye(Of GridView)(f, "GridViewDovKur")
        ' The value is typed with a decimal comma, as a user of the screen does; the save stores
        ' it as 12.5.
        Ekran.HucreYazSatirdanCik(view, Satir(view, "DOVTANESLKOD", "ZQA"), "MBNKALS", "12,5")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal(12.5D, CDec(Kur("MBNKALS")))
        ' CDec of a missing value is 0 as well, so this holds whether ZQB's untyped rate is stored
        ' as zero or not stored at all.
        Assert.Equal(0D, CDec(Kur("MBNKSAT", "ZQB")))
        Ekran.Kapat(f)
        Dim f2 = KurEkrani()
        Dim v2 = Uye(Of GridView)(f2, "GridViewDovKur")
        Assert.Equal(12.5D, Ekran.Al(Function() CDec(v2.GetRowCellValue(Satir(v2, "DOVTANESLKOD", "ZQA"), "MBNKALS"))))
        ' With a column hidden the save still writes every rate of the day.
        Ekran.Yap(Sub() v2.Columns("MBNKALS").Visible = False)
        ' Finally restores the column even when a save check fails, so later openings do not start
        ' with MBNKALS hidden.
        Try
            Ekran.HucreYazSatirdanCik(v2, Satir(v2, "DOVTANESLKOD", "ZQA"), "MBNKSAT", "7")
            Ekran.Tikla(Uye(Of Object)(f2, "btnKaydet"))
            Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Finally
            Ekran.Yap(Sub() v2.Columns("MBNKALS").VisibleIndex = 0) ' the layout is kept for the next opening
        End Try
        ' The hidden column's rate survives: 12.5 from the first save, next to the 7 typed now.
        Assert.Equal(12.5D, CDec(Kur("MBNKALS")))
        Assert.Equal(7D, CDec(Kur("MBNKSAT")))
    End Sub

    <Fact>
    Public Sub GuncelleKurlariKaynaktanDoldurur()
        ' The feed address is set before the screen opens; the expected 30.1234 and 31.9 are rates
        ' the update takes from that file.
        ObredexCommon.Obredex.Views.DovizKurlari.Adres = FeedDosyasi()
        Dim f = KurEkrani()
        Ekran.Tikla(Uye(Of Object)(f, "btnGuncelle"))
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("OK")
        Assert.Equal(30.1234D, CDec(Kur("MBNKALS")))
        Assert.Equal(31.9D, CDec(Kur("MBNKESAT", "ZQB")))
    End Sub

    <Fact>
    Public Sub OncekiVeSonrakiKayitliTariheGider()
        ' Two earlier days each get ZQA's MBNKALS equal to their day number, so the grid value
        ' shows which day was loaded: 10 or 20.
        For Each g In {New Date(2001, 1, 10), New Date(2001, 1, 20)}
            Vt.Yap("INSERT INTO ERPMASTER..DOVHAR(DOVHARTAR,DOVHARKOD,DOVHARTUR,DOVHARTUT) VALUES(@p0,'ZQA','MBNKALS',@p1)", g, g.Day)
        Next
        Dim f = KurEkrani()
        Dim tarih = Uye(Of DevExpress.XtraEditors.DateEdit)(f, "txtTarih")
        ' From Gun, 3 February, Previous skips the days with no rates and lands on 20 January, the
        ' nearest earlier saved day.
        Ekran.Tikla(Uye(Of Object)(f, "btnOnceki"))
        Assert.Equal(New Date(2001, 1, 20), Ekran.Al(Function() CDate(tarih.EditValue)).Date)
        Dim view = Uye(Of GridView)(f, "GridViewDovKur")
        Assert.Equal(20D, Ekran.Al(Function() CDec(view.GetRowCellValue(Satir(view, "DOVTANESLKOD", "ZQA"), "MBNKALS"))))
        ' Previous then reaches 10 January, and Next returns to 20 January over the empty days
        ' between them.
        Ekran.Tikla(Uye(Of Object)(f, "btnOnceki"))
        Ekran.Tikla(Uye(Of Object)(f, "btnSonraki"))
        Assert.Equal(New Date(2001, 1, 20), Ekran.Al(Function() CDate(tarih.EditValue)).Date)
    End Sub
    <Fact>
    Public Sub GunlukKurlarAyardakiKaynaktanListelenir()
        ' The list reads the feed file set here; 19 is the row count expected from it, and ZQB's
        ' cells are compared as text with decimal commas.
        Oturum.FeedAyari(Oturum.FeedDosyasi())
        Dim f = Oturum.Ac("FrmListDovizKurlari")
        Dim view = Uye(Of GridView)(f, "GridViewDovKurList")
        Assert.Equal(19, Ekran.Al(Function() view.DataRowCount))
        Dim i = Satir(view, "Kisaltma", "ZQB")
        Assert.Equal("31,5678", Ekran.Al(Function() view.GetRowCellValue(i, "Satis").ToString))
        Assert.Equal("31,1", Ekran.Al(Function() view.GetRowCellValue(i, "Efektif Alis").ToString))
        Assert.StartsWith("Son Güncelleme :" & Today.ToString("dd.MM.yyyy"), Ekran.Al(Function() Uye(Of DevExpress.XtraBars.BarItem)(f, "txttar").Caption))
    End Sub

    <Fact>
    Public Sub KurGecmisiSecilenGununKurunuSecer()
        Vt.Yap("INSERT INTO ERPMASTER..DOVHAR(DOVHARTAR,DOVHARKOD,DOVHARTUR,DOVHARTUT) VALUES(@p0,'ZQA','MBNKSAT',33.25)", Gun)
        Dim f = CType(Oturum.Ac("FrmListDovKurGecmis"), AllaRex.FrmListDovKurGecmis)
        ' Choosing Gun in the navigator lists that day's rates, and the ZQA row inserted above is
        ' the only one the cleanup leaves there.
        Ekran.Yap(Sub() Uye(Of Object)(f, "DateNavigator1").EditValue = Gun)
        Dim view = Uye(Of GridView)(f, "GridViewDovGecmis")
        Assert.Equal(1, Ekran.Al(Function() view.DataRowCount))
        ' The double-click returns the focused row through Result, with its code, kind, rate and
        ' date.
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1"))
        Dim r = Ekran.Al(Function() f.Result(0))
        Assert.Equal({"ZQA", "MBNKSAT"}, {r.DovKod, r.DovTur})
        Assert.Equal(33.25D, r.DovKur)
        Assert.Equal(Gun, r.DovTar)
    End Sub

    <Fact>
    Public Sub DovizTurListesiAranirVeSecilenKartaGelir()
        Vt.Yap("INSERT INTO ERPMASTER..DOVTUR(DOVTURSNO,DOVTURKOD,DOVTURADI) VALUES(901,'ZQT1','ZQ Alış'),(902,'ZQT2','ZQ Satış')")
        Dim kart = Oturum.Ac("FrmHizmetKarti")
        Dim dovTur = Uye(Of DevExpress.XtraEditors.ButtonEdit)(kart, "txtDovTur")
        Ekran.Yap(Sub() dovTur.PerformClick(dovTur.Properties.Buttons(0)))
        Dim liste = Ekran.FormBekle(Of AllaRex.FrmListDovizTur)()
        ' The asterisk in the search matches any text, so only ZQ Satış (ZQT2) remains; Enter then
        ' picks it into the card's box.
        Ekran.Yaz(Uye(Of Control)(liste, "txtAra"), "ZQ*Sat")
        Dim view = Uye(Of GridView)(liste, "GridViewDovTur")
        Assert.Equal(1, Ekran.Al(Function() view.DataRowCount))
        Ekran.Tus(Uye(Of Control)(liste, "GridControl1"), Keys.Enter)
        Assert.Equal("ZQT2", Ekran.Al(Function() dovTur.Text))
    End Sub
    <Fact>
    Public Sub KaydedilmemisKurKapanirkenSorulur()
        Dim f = KurEkrani()
        Dim view = Uye(Of GridView)(f, "GridViewDovKur")
        Ekran.HucreYazSatirdanCik(view, Satir(view, "DOVTANESLKOD", "ZQA"), "MBNKSAT", "9")
        ' Closing with the typed 9 unsaved asks first, and No keeps the screen open.
        Ekran.Kapat(f)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        Assert.True(Ekran.Al(Function() f.Visible))
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("OK")
        ' After the save nothing is unsaved, so the close asks nothing and the form is disposed.
        Ekran.Kapat(f)
        Assert.Null(Ekran.MesajBekle(0))
        Assert.True(Ekran.Al(Function() f.IsDisposed))
    End Sub
    ' Job: the date box's button (of kind Glyph) opens the calendar, and the date is picked from it with the mouse, in its
    ' last column too.
    <Fact>
    Public Sub TarihTakvimdenFareIleSecilir()
        Dim f = KurEkrani()
        Dim tarih = Uye(Of DevExpress.XtraEditors.DateEdit)(f, "txtTarih")
        ' A click 6 pixels inside the box's right edge, at half its height, lands on its button
        ' and opens the drop-down found as drop.
        Ekran.FareIleTikla(tarih, Ekran.Al(Function() New Point(tarih.Width - 6, tarih.Height \ 2)))
        Dim acilan = CType(Ekran.Bul(tarih, "drop"), ToolStripDropDown)
        Dim takvim = Ekran.Al(Function() CType(CType(acilan.Items(0), ToolStripControlHost).Control, MonthCalendar))
        ' the day shown rightmost in the month, and the middle of its cell
        Dim isabetler = Ekran.Al(Function() (From x In Enumerable.Range(0, takvim.Width \ 2) From y In Enumerable.Range(0, takvim.Height \ 2)
                                            Let h = takvim.HitTest(2 * x, 2 * y) Where h.HitArea = MonthCalendar.HitArea.Date AndAlso h.Time.Month = Gun.Month
                                            Select Nokta = New Point(2 * x, 2 * y), h.Time).ToList())
        ' Every second pixel of the calendar is hit-tested, keeping points over a date of Gun's
        ' month; the point furthest right gives the day in the last column.
        Dim secilen = isabetler.OrderByDescending(Function(i) i.Nokta.X).First().Time.Date
        Dim hucre = isabetler.Where(Function(i) i.Time.Date = secilen).Select(Function(i) i.Nokta).ToList()
        ' Clicking the average of that day's sampled points hits its cell's middle: points
        ' spanning x 200 to 220 and y 100 to 112 give (210, 106).
        Ekran.FareIleTikla(takvim, New Point(CInt(hucre.Average(Function(p) p.X)), CInt(hucre.Average(Function(p) p.Y))))
        Assert.Equal(secilen, Ekran.Al(Function() tarih.DateTime.Date))
    End Sub

    <Fact>
    Public Sub TarihsizKayitUyarir()
        Dim f = KurEkrani()
        Dim tarih = Uye(Of DevExpress.XtraEditors.DateEdit)(f, "txtTarih")
        ' An emptied date must stop the save with a message before any rate is written.
        Ekran.Yaz(tarih, "")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Equal("Lütfen Tarih Giriniz ...", Ekran.Cevapla("OK"))
        Assert.Equal(0, Vt.Say("ERPMASTER..DOVHAR", "DOVHARKOD LIKE 'ZQ%'"))
    End Sub
End Class
