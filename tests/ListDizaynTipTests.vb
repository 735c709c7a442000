Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums
Imports Xunit

''' <summary>FrmListDizaynTip, the print-design chooser the depot and service cards open with their parameters.</summary>
Public Class ListDizaynTipTests
    Inherits EkranTesti

    Private Const Dosya As String = "zq_liste.repx"

    Public Sub New()
        IO.File.WriteAllText(IO.Path.Combine(Islemler.Path.DizaynPath, Dosya), "<ReportLayout Name=""zq_liste"" Caption=""ZQ Etiket""><Column Field=""KOD"" /><Column Field=""ADI"" /></ReportLayout>")
        Temizle()
        Vt.Yap("INSERT INTO OBREDEX_DESIGN (DESMODUL, DESQUERY, DESNAME, DESCAPTION) VALUES " &
               "(15, 'SELECT @PARAM1 AS KOD, ''Deneme'' AS ADI', @p0, 'ZQ Etiket'), (15, 'SELECT 1 AS KOD', @p0, 'ZQ Yetkili'), (41, 'SELECT @PARAM1 AS KOD, ''Deneme'' AS ADI', @p0, 'ZQ Hizmet')", Dosya)
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM TDESIGNYETKI WHERE TDESYETKIDESID IN (SELECT DESID FROM OBREDEX_DESIGN WHERE DESCAPTION LIKE 'ZQ%')")
        Vt.Yap("DELETE FROM OBREDEX_DESIGN WHERE DESCAPTION LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM DEPO WHERE DEPKOD LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM HIZMET WHERE HIZKOD LIKE 'ZQ%'")
    End Sub

    Private Shared Function Basliklar(f As Form) As List(Of String)
        Dim v = Uye(Of GridView)(f, "GridView3")
        Return Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).Select(Function(i) CStr(v.GetRowCellValue(i, "DESCAPTION"))).Where(Function(x) x.StartsWith("ZQ")).ToList())
    End Function

    ' Presses one of the buttons of a design's row, as the user does.
    Private Shared Sub Dugme(f As Form, baslik As String, indeks As Integer)
        Dim v = Uye(Of GridView)(f, "GridView3")
        Dim kolon = Uye(Of GridColumn)(f, "GridColumn1")
        Dim satir = Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).First(Function(i) CStr(v.GetRowCellValue(i, "DESCAPTION")) = baslik))
        Ekran.HucreDugmesi(v, satir, kolon, indeks)
    End Sub

    ' Job: the module's designs are listed (an administrator sees all); the preview runs the design's query with the
    ' caller's parameter and shows its layout; the form then closes with OK.
    <Fact>
    Public Sub DizaynOnizlenir()
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDizaynTip(Design.Moduller.Depolar, "ZQ7", "", ""))
        Assert.Equal({"ZQ Etiket", "ZQ Yetkili"}, Basliklar(d.Form))
        Dugme(d.Form, "ZQ Etiket", 0)
        Dim onizleme = Ekran.AcikFormlar().Single(Function(x) x.GetType().Name = "ReportPreviewForm")
        Ekran.Kaydet(onizleme)
        Dim rapor = CType(Ekran.Bul(onizleme, "report"), XtraReport)
        Assert.Equal("zq_liste", rapor.Name)
        Assert.Equal("ZQ7|Deneme", String.Join("|", CType(rapor.DataSource, DataTable).Rows(0).ItemArray))
        Ekran.Kapat(d.Form)
        Assert.Equal(DialogResult.OK, d.Sonuc)
    End Sub

    ' A user who is not an administrator sees only the designs granted to him.
    <Fact>
    Public Sub YetkiliDizaynlarListelenir()
        Dim desId = Vt.Deger("SELECT DESID FROM OBREDEX_DESIGN WHERE DESCAPTION='ZQ Yetkili'")
        Vt.Yap("INSERT INTO TDESIGNYETKI (TDESYETKIKULKOD, TDESYETKIDESID, TDESYETKIIZIN) VALUES (@p0, @p1, 1)", Islemler.KulKod, desId)
        Dim yonetici = Islemler.KulInfo.KULYONETICI, admin = Islemler.KulInfo.KULADMIN
        Try
            Islemler.KulInfo.KULYONETICI = 0 : Islemler.KulInfo.KULADMIN = 0
            Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDizaynTip(Design.Moduller.Depolar, "ZQ7", "", ""))
            Assert.Equal({"ZQ Yetkili"}, Basliklar(d.Form))
            Ekran.Kapat(d.Form)
        Finally
            Islemler.KulInfo.KULYONETICI = yonetici : Islemler.KulInfo.KULADMIN = admin
        End Try
    End Sub

    ' Job: the export button opens the export screen on the design's report.
    <Fact>
    Public Sub DizaynDisariAktarilir()
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDizaynTip(Design.Moduller.Depolar, "ZQ7", "", ""))
        Dugme(d.Form, "ZQ Etiket", 2)
        Dim ex = Ekran.ModalBekle(10, {d.Form})
        Ekran.Kaydet(ex)
        Assert.Equal("FrmExport", ex.GetType().Name)
        Ekran.Kapat(ex)
        Ekran.Kapat(d.Form)
    End Sub

    ' Printing straight to a printer asks for a printer, then for a number of copies; the bulk PDF refuses an empty list.
    <Theory>
    <InlineData(Nothing, 1, 3, "Lütfen Yazıcı Seçiniz ...")>
    <InlineData("ZQ Yazıcı", 0, 3, "Lütfen Miktar Giriniz ...")>
    <InlineData("ZQ Yazıcı", 1, 4, "PDF çıkarmak için seçili kayıt bulunamadı.")>
    Public Sub YaziciVePdfKurallari(yazici As String, miktar As Integer, indeks As Integer, mesaj As String)
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDizaynTip(Design.Moduller.Depolar, "ZQ7", "", "", New DataTable, "KOD"))
        Dim combo = Uye(Of ComboBoxEdit)(d.Form, "comboYazici")
        Ekran.Yap(Sub()
                      combo.Properties.Items.Clear()
                      combo.EditValue = Nothing
                      If yazici IsNot Nothing Then combo.Properties.Items.Add(yazici) : combo.SelectedItem = yazici
                      Uye(Of SpinEdit)(d.Form, "txtMiktar").EditValue = miktar
                  End Sub)
        Dugme(d.Form, "ZQ Etiket", indeks)
        Assert.Equal(mesaj, Ekran.Cevapla("OK"))
        Ekran.Kapat(d.Form)
    End Sub

    ' Job: the bulk PDF writes one PDF per row of the caller's list into the chosen folder, named by caption and key.
    <Fact>
    Public Sub TopluPdfYazilir()
        Dim dt As New DataTable
        dt.Columns.Add("KOD") : dt.Rows.Add("ZQ1") : dt.Rows.Add("ZQ2")
        Dim klasor = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "zqpdf" & Guid.NewGuid().ToString("N"))).FullName
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDizaynTip(Design.Moduller.Depolar, "", "", "", dt, "KOD"))
        Dugme(d.Form, "ZQ Etiket", 4)
        Ekran.KlasorSec(klasor, d.Form)
        Assert.Equal("2 adet PDF oluşturuldu.", Ekran.Cevapla("OK"))
        Assert.Equal({"ZQ Etiket - ZQ1.pdf", "ZQ Etiket - ZQ2.pdf"}, IO.Directory.GetFiles(klasor).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x).ToArray())
        IO.Directory.Delete(klasor, True)
        Ekran.Kapat(d.Form)
    End Sub

    ' The test run's printer (tests/run.sh): its CUPS backend writes each job's document and copies into ALLAREX_BASKI.
    Private Const Yazici As String = "ZQYazici"

    ' Job: a design is printed on the printer picked from the installed ones, with the copies asked for: straight from
    ' its row (button 3: the screen's printer and number; with a key field the design's query per row, without one the
    ' caller's table as the data) or through the print dialog (button 1: the dialog's).
    <Theory>
    <InlineData(3, 2, "KOD")>
    <InlineData(3, 2, "")>
    <InlineData(1, 3, "KOD")>
    Public Sub YaziciyaYazdirilir(indeks As Integer, miktar As Integer, anahtar As String)
        Dim klasor = Environment.GetEnvironmentVariable("ALLAREX_BASKI")
        Assert.False(String.IsNullOrEmpty(klasor), "the test run's CUPS server is not running (tests/run.sh)")
        Array.ForEach(IO.Directory.GetFiles(klasor), Sub(x) IO.File.Delete(x))
        Dim dt As New DataTable
        dt.Columns.Add("KOD") : dt.Rows.Add("ZQ1")
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDizaynTip(Design.Moduller.Depolar, "", "", "", dt, anahtar))
        Dim combo = Uye(Of ComboBoxEdit)(d.Form, "comboYazici")
        If indeks = 3 Then
            Ekran.Yap(Sub()
                          combo.SelectedItem = combo.Properties.Items.Cast(Of Object)().Single(Function(x) CStr(x) = Yazici)
                          Uye(Of SpinEdit)(d.Form, "txtMiktar").EditValue = miktar
                      End Sub)
        End If
        Dugme(d.Form, "ZQ Etiket", indeks)
        If indeks = 1 Then
            Dim p = Ekran.ModalBekle(10, {d.Form})
            Assert.NotNull(p)
            Ekran.Calistir(Sub()
                               Ekran.TumKontroller(p).OfType(Of ComboBox)().Single().SelectedItem = Yazici
                               Ekran.TumKontroller(p).OfType(Of NumericUpDown)().Single().Value = miktar
                           End Sub)
            Ekran.DugmeyeBas(p, "OK")
            Ekran.Bekle()
        End If
        Dim son = DateTime.Now.AddSeconds(20)
        Do Until IO.Directory.GetFiles(klasor, "*.copies").Any() OrElse DateTime.Now > son
            Threading.Thread.Sleep(100)
        Loop
        Dim kopya = Assert.Single(IO.Directory.GetFiles(klasor, "*.copies"))
        Assert.Equal(miktar.ToString(), IO.File.ReadAllText(kopya).Trim())
        Assert.Contains("%%Pages: 1", IO.File.ReadAllText(IO.Path.ChangeExtension(kopya, "prn")))
        Ekran.Kapat(d.Form)
    End Sub

    ' Job: the print button of the depot card and of the service card opens this list on its module's designs, with the
    ' card's code (the service card: its name) as the design's first parameter.
    <Theory>
    <InlineData("FrmDepoKarti", "txtdepokodu", "txtdepoadi", "ZQ Etiket", "Depo Kartı Bulundu Açmak İster Misiniz ...", "ZQD9|Deneme")>
    <InlineData("FrmHizmetKarti", "txthizkod", "txthizadi", "ZQ Hizmet", "Hizmet Kartı Bulundu Açmak İster Misiniz ...", "ZQ Bakım|Deneme")>
    Public Sub KartinYazdirDugmesiDizaynlariAcar(ekranAdi As String, kodAlani As String, adAlani As String, dizayn As String, soru As String, veri As String)
        Vt.Yap("INSERT INTO DEPO (DEPKOD, DEPADI) VALUES ('ZQD9', 'ZQ Bakım')")
        Vt.Yap("INSERT INTO HIZMET (HIZKOD, HIZADI) VALUES ('ZQD9', 'ZQ Bakım')")
        Dim kart = Oturum.Ac(ekranAdi)
        Ekran.AlanlaraYaz(kart, kodAlani, "ZQD9")
        Ekran.Yap(Sub() Uye(Of Control)(kart, adAlani).Focus())
        Assert.Equal(soru, Ekran.Cevapla("Yes"))
        Ekran.Tikla(Uye(Of Object)(kart, "btnYazdir"))
        Dim d = Ekran.FormBekle(Of AllaRex.FrmListDizaynTip)()
        Assert.Equal({dizayn}, Basliklar(d).Where(Function(x) x <> "ZQ Yetkili").ToArray())
        Dugme(d, dizayn, 0)
        Dim onizleme = Ekran.AcikFormlar().Single(Function(x) x.GetType().Name = "ReportPreviewForm")
        Ekran.Kaydet(onizleme)
        Assert.Equal(veri, String.Join("|", CType(CType(Ekran.Bul(onizleme, "report"), XtraReport).DataSource, DataTable).Rows(0).ItemArray))
    End Sub
End Class
