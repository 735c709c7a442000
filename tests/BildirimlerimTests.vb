Imports AllaRex
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmBildirimlerim: incoming and sent notifications with their recipients, marking read, opening the record.</summary>
Public Class BildirimlerimTests
    Inherits EkranTesti

    ''' <summary>
    ''' The constructor clears earlier data before each test. Every row these tests write carries a
    ''' "ZQ" prefix or a negative notification ID.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' Recipient rows are removed before their notifications. The subquery finds them through
        ' TBILDIRIM, so reversing the two deletes would leave those rows behind. BILDIRIMID < 0
        ' catches the -7 row that has no notification.
        Vt.Yap("DELETE FROM TBILDIRIMAKT WHERE BILDIRIMID < 0 OR BILDIRIMID IN (SELECT ID FROM TBILDIRIM WHERE ACIKLAMA LIKE 'ZQ%')")
        Vt.Yap("DELETE FROM TBILDIRIM WHERE ACIKLAMA LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM CARKART WHERE CARKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM TMACTEKFIS WHERE TEKFISCARKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM TEKAKT WHERE TEKAKTKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM STKKART WHERE STKKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM SATTALEP WHERE TALSTKKOD LIKE 'ZQ%'")
    End Sub

    ''' <summary>A notification from olusturan to alici; returns its ID.</summary>
    Private Shared Function Bildirim(aciklama As String, olusturan As String, alici As String, Optional modul As Integer = 0, Optional kod As String = "", Optional okundu As Integer = 0,
                                     Optional konu As Integer = 1, Optional refNo As Integer = 0, Optional siraNo As Integer = 0) As Integer
        ' Parameters are passed in order @p0..@p6, so the VALUES list names them out of order on
        ' purpose: modul is @p0 and konu is @p4.
        Vt.Yap("INSERT INTO TBILDIRIM (MODUL, KONU, TIPI, ACIKLAMA, ICERIK, KYTKOD, OLUSTURAN, KYTREFNO, KYTSIRANO) VALUES (@p0, @p4, 1, @p1, 'İçerik', @p2, @p3, @p5, @p6)",
               modul, aciklama, kod, olusturan, konu, refNo, siraNo)
        ' The ID is read back as MAX(ID) for this description. If a description is reused, the
        ' newest notification is returned, and its recipient row is added to that one.
        Dim id = CInt(Vt.Deger("SELECT MAX(ID) FROM TBILDIRIM WHERE ACIKLAMA=@p0", aciklama))
        Vt.Yap("INSERT INTO TBILDIRIMAKT (BILDIRIMID, KULKOD, OKUNDU) VALUES (@p0, @p1, @p2)", id, alici, okundu)
        Return id
    End Function

    ''' <summary>
    ''' This returns the first data row whose cell equals deger, or -1 if none does. The string
    ''' comparison lets an Integer ID match a cell stored as a different numeric type.
    ''' </summary>
    Private Shared Function Satir(gv As GridView, alan As String, deger As Object) As Integer
        Return Ekran.Al(Function()
                            For i = 0 To gv.DataRowCount - 1
                                If Object.Equals(gv.GetRowCellValue(i, alan), deger) OrElse CStr(gv.GetRowCellValue(i, alan)) = CStr(deger) Then Return i
                            Next
                            Return -1
                        End Function)
    End Function

    ''' <summary>Focuses the row as a click does (moving off first, so the focus change is raised).</summary>
    Private Shared Sub Odakla(gv As GridView, alan As String, deger As Object)
        Dim i = Satir(gv, alan, deger)
        ' A missing row fails here with its value named, rather than later with row -1.
        Assert.True(i >= 0, deger & " listede yok")
        Ekran.Yap(Sub()
                      ' Focus first moves to row 1 when the target is row 0, and to row 0
                      ' otherwise. Setting the target then changes the focused row, which
                      ' refreshes the detail grid. If the target is row 0 and only one row exists,
                      ' focus is already there.
                      gv.FocusedRowHandle = If(i = 0 AndAlso gv.DataRowCount > 1, 1, 0)
                      gv.FocusedRowHandle = i
                  End Sub)
    End Sub

    <Fact>
    Public Sub GelenVeGidenBildirimlerAlicilariylaGorunur()
        Dim gelen = Bildirim("ZQ gelen", "ZQK9", "ADMIN")
        ' okundu:=1 marks the recipient row as read, so the sent tab must show it as "Okundu".
        Dim giden = Bildirim("ZQ giden", "ADMIN", "ZQK1", okundu:=1)
        Dim f = Oturum.Ac("FrmBildirimlerim")
        Dim gv = Uye(Of GridView)(f, "GridViewGelenBildirimler")
        Odakla(gv, "BILDIRIMID", gelen)
        ' The detail grid of incoming notifications lists the recipients of the focused row. ADMIN
        ' must appear for the focused notification.
        Assert.True(Satir(Uye(Of GridView)(f, "GridViewGelenBildirimlerKullanici"), "KULKOD", "ADMIN") >= 0)
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1").SelectedTabPageIndex = 1)
        ' Once the sent tab is selected, the mark-read button must be disabled.
        Assert.False(Ekran.Al(Function() Uye(Of DevExpress.XtraBars.BarItem)(f, "btnOkunduOlarakIsaretle").Enabled))
        Odakla(Uye(Of GridView)(f, "GridViewGidenBildirimler"), "BILDIRIMID", giden)
        Dim alicilar = Uye(Of GridView)(f, "GridViewGidenBildirimKullanicilar")
        Dim i = Satir(alicilar, "KULKOD", "ZQK1")
        Assert.True(i >= 0)
        Assert.Equal("Okundu", Ekran.Al(Function() CStr(alicilar.GetRowCellValue(i, "OKUMA_DURUMU"))))
    End Sub

    <Fact>
    Public Sub IsaretlenenBildirimOkunduOlur()
        Dim id = Bildirim("ZQ okunacak", "ZQK9", "ADMIN")
        Dim f = Oturum.Ac("FrmBildirimlerim")
        Dim gv = Uye(Of GridView)(f, "GridViewGelenBildirimler")
        Dim i = Satir(gv, "BILDIRIMID", id)
        ' SelectRow is used rather than focusing, because the button acts on the selected rows.
        ' The prompt names "İşaretlenen" (the marked ones).
        Ekran.Yap(Sub() gv.SelectRow(i))
        Ekran.Tikla(Uye(Of Object)(f, "btnOkunduOlarakIsaretle"))
        Assert.Equal("İşaretlenen Bildirimler Okundu Olarak İşaretlensin Mi ?", Ekran.Cevapla("Yes"))
        Ekran.Cevapla("OK")
        ' Exactly one recipient row, for ADMIN on this notification, must now have OKUNDU set to
        ' 1.
        Assert.Equal(1, Vt.Say("TBILDIRIMAKT", "BILDIRIMID=@p0 AND KULKOD='ADMIN' AND OKUNDU=1", {id}))
    End Sub

    <Fact>
    Public Sub IlgiliKaydiAcCariKartiAcarYoksaUyarir()
        Vt.Yap("INSERT INTO CARKART (CARKOD, CARUNVAN) VALUES ('ZQC1', 'ZQ Ticaret')")
        ' Module 202 with code ZQC1 points the notification at the customer card that was just
        ' inserted.
        Dim id = Bildirim("ZQ cari", "ZQK9", "ADMIN", 202, "ZQC1")
        ' This recipient row points at notification -7, which has no TBILDIRIM row. The test
        ' focuses it in the incoming grid and expects the record lookup to fail with "Kayıt
        ' Bulunamadı ...".
        Vt.Yap("INSERT INTO TBILDIRIMAKT (BILDIRIMID, KULKOD) VALUES (-7, 'ADMIN')")
        Vt.Yap("INSERT INTO CARKART (CARKOD, CARUNVAN) VALUES ('ZQC2', 'ZQ Giden')")
        Dim giden = Bildirim("ZQ giden cari", "ADMIN", "ZQK1", 202, "ZQC2")
        Dim f = Oturum.Ac("FrmBildirimlerim")
        Dim gv = Uye(Of GridView)(f, "GridViewGelenBildirimler")
        Odakla(gv, "BILDIRIMID", id)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydaGit"))
        ' The customer card must open within the wait and show ZQC1 in its caption.
        Dim kart = Ekran.FormBekle(Of ObredexCariForms.FrmCariKart)(5)
        Assert.NotNull(kart)
        Assert.Contains("ZQC1", Ekran.Al(Function() kart.Text))
        Odakla(gv, "BILDIRIMID", -7)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydaGit"))
        Assert.Equal("Kayıt Bulunamadı ...", Ekran.Cevapla("OK"))
        ' On the sent tab the focused sent notification's record opens.
        Ekran.Yap(Sub() kart.Dispose())
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1").SelectedTabPageIndex = 1)
        Odakla(Uye(Of GridView)(f, "GridViewGidenBildirimler"), "BILDIRIMID", giden)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydaGit"))
        kart = Ekran.FormBekle(Of ObredexCariForms.FrmCariKart)(5)
        Assert.Contains("ZQC2", Ekran.Al(Function() kart.Text))
    End Sub

    ' Job: "İlgili Kaydı Aç" opens the record of the other modules by the notification's module (and, for a CRM
    ' activity, its subject): the quotation, the activity of an order or of an invoice, the stock card, the purchase request.
    <Theory>
    <InlineData(101, 1, "", 9901, 0, "FrmTeklif", "Teklif - Ref. No 9901")>
    <InlineData(204, 2, "", 9902, 3, "FrmAktivite", "Aktivite - CariKart Ref. No 9902 / 3")>
    <InlineData(204, 4, "ZQA1", 0, 4, "FrmAktivite", "Aktivite - SiparisSatinalma ZQA1 / 4")>
    <InlineData(203, 1, "ZQS1", 0, 0, "FrmStkKart", "Stok Kartı - ZQS1")>
    <InlineData(205, 1, "", 9904, 0, "FrmSatTalepGiris", "Satın Alma Talebi - Ref. No 9904")>
    Public Sub IlgiliKaydiAcModuleGoreKaydiAcar(modul As Integer, konu As Integer, kod As String, refNo As Integer, siraNo As Integer, form As String, baslik As String)
        ' These inserts seed the records each InlineData row refers to. Ref 9901 is the quotation,
        ' ref 9902 with sira 3 and code ZQA1 with sira 4 are the activities, ZQS1 is the stock
        ' card, and ref 9904 is the purchase request.
        Vt.Yap("INSERT INTO TMACTEKFIS (TEKFISCARKOD, TEKFISREFNO) VALUES ('ZQC1', 9901)")
        Vt.Yap("INSERT INTO TEKAKT (TEKAKTKOD, TEKAKTREFNO, TEKAKTSIRANO) VALUES ('ZQA0', 9902, 3), ('ZQA1', 0, 4)")
        Vt.Yap("INSERT INTO STKKART (STKKOD, STKCINSI) VALUES ('ZQS1', 'ZQ Vida')")
        Vt.Yap("INSERT INTO SATTALEP (TALSTKKOD, TALREFNO) VALUES ('ZQS1', 9904)")
        ' kod, refNo and siraNo go into KYTKOD, KYTREFNO and KYTSIRANO. The module and subject
        ' choose which of them identifies the record.
        Dim id = Bildirim("ZQ kayıt", "ZQK9", "ADMIN", modul, kod, konu:=konu, refNo:=refNo, siraNo:=siraNo)
        Dim f = Oturum.Ac("FrmBildirimlerim")
        Odakla(Uye(Of GridView)(f, "GridViewGelenBildirimler"), "BILDIRIMID", id)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydaGit"))
        ' No message box may appear, because a message here would mean the record was not found.
        Assert.Null(Ekran.MesajBekle(1))
        ' Single requires exactly one open form of the expected type. Its caption must name the
        ' record, for example "Teklif - Ref. No 9901".
        Dim kart = Ekran.AcikFormlar().Single(Function(x) x.GetType().Name = form)
        Assert.Equal(baslik, Ekran.Al(Function() kart.Text))
    End Sub
End Class
