Imports Xunit

''' <summary>FrmExport, opened from a list screen's "Dışa Ver" (today's rates): each format to a folder, and to the previews.</summary>
Public Class ExportTests
    Inherits EkranTesti

    ''' <summary>
    ''' A GUID in the folder name gives each test instance its own empty folder, because xUnit
    ''' constructs the class anew for every test case. The single-file assertion further down relies
    ''' on the folder starting empty.
    ''' </summary>
    Private ReadOnly Klasor As String = IO.Path.Combine(IO.Path.GetTempPath(), "zq_export_" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(Klasor)
    End Sub

    ''' <summary>
    ''' Cleanup removes the ZQ-prefixed withholding rows inserted by the Excel-mode test and deletes
    ''' the per-test folder. It also deletes any "zq " files in the temp folder, where preview
    ''' exports are written.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM ERPMASTER..TEVKIFAT WHERE TEVACIKLAMA LIKE 'ZQ%'")
        If Klasor IsNot Nothing AndAlso IO.Directory.Exists(Klasor) Then IO.Directory.Delete(Klasor, True)
        ' The "zq *.*" pattern catches preview outputs such as "zq tevkifat.xls". Without this
        ' step, a later run could open a file left over from an earlier one.
        For Each d In IO.Directory.GetFiles(IO.Path.GetTempPath(), "zq *.*")
            IO.File.Delete(d)
        Next
    End Sub

    ''' <summary>The rates list with the tests' feed, and its export dialog (format button, Excel/Word kind index, target).</summary>
    Private Function DisaVer(dugme As String, tur As Integer, hedef As Integer) As Form
        ' The feed setting is applied before the rates list opens, so the list loads the tests'
        ' feed data that the assertions look for.
        Oturum.FeedAyari(Oturum.FeedDosyasi())
        Dim liste = Oturum.Ac("FrmListDovizKurlari")
        Ekran.Tikla(Uye(Of Object)(liste, "btnDisaVer"))
        Dim f = Ekran.FormBekle(Of AllaRex.FrmExport)()
        ' Target 0 means the folder, so the path gets a trailing slash. Target 1 means the
        ' preview, so the path is left empty.
        Ekran.Yaz(Uye(Of Control)(f, "txtYol"), If(hedef = 0, Klasor & "/", ""))
        Ekran.Yaz(Uye(Of Control)(f, "txtDosyaAdi"), "zq kurlar")
        ' Both indices are set in one action. SimpleButton2 sets the Word kind combo; every other
        ' button, including PDF and CSV, sets the Excel kind combo.
        Ekran.Yap(Sub()
                      Uye(Of DevExpress.XtraEditors.ImageComboBoxEdit)(f, If(dugme = "SimpleButton2", "txtExWord", "txtExExcel")).SelectedIndex = tur
                      Uye(Of DevExpress.XtraEditors.RadioGroup)(f, "RadioGroup1").SelectedIndex = hedef
                  End Sub)
        ' The format button is clicked last, after every field it reads has been filled.
        Ekran.Tikla(Uye(Of Object)(f, dugme))
        Return f
    End Function

    ''' <summary>
    ''' Reads an exported file as one string for Contains checks. .xls and .xlsx join the cells of
    ''' the first sheet, and .docx joins only table cells. .doc, .pdf and .csv are read raw, so a
    ''' PDF matches on its "%PDF" header.
    ''' </summary>
    Private Shared Function Metin(yol As String) As String
        Select Case IO.Path.GetExtension(yol)
            Case ".xls", ".xlsx"
                Using fs = IO.File.OpenRead(yol)
                    Dim sh = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheetAt(0)
                    ' LastRowNum is a zero-based index, hence the + 1. Rows that NPOI returns as
                    ' Nothing are skipped before their cells are read.
                    Return String.Join(" ", Enumerable.Range(0, sh.LastRowNum + 1).Where(Function(r) sh.GetRow(r) IsNot Nothing).SelectMany(Function(r) sh.GetRow(r).Cells.Select(Function(c) c.ToString)))
                End Using
            Case ".docx"
                Using fs = IO.File.OpenRead(yol)
                    Return String.Join(" ", New NPOI.XWPF.UserModel.XWPFDocument(fs).Tables.SelectMany(Function(t) t.Rows.SelectMany(Function(r) r.GetTableCells().Select(Function(c) c.GetText()))))
                End Using
            Case Else
                Return IO.File.ReadAllText(yol)
        End Select
    End Function

    ''' <summary>
    ''' Kind index 0 gives .xls or .doc and index 1 gives .xlsx or .docx. For example, SimpleButton1
    ''' with 1 must produce "zq kurlar.xlsx".
    ''' </summary>
    <Theory>
    <InlineData("SimpleButton1", 0, ".xls", "ZQB")>
    <InlineData("SimpleButton1", 1, ".xlsx", "ZQB")>
    <InlineData("SimpleButton2", 0, ".doc", "ZQB")>
    <InlineData("SimpleButton2", 1, ".docx", "ZQB")>
    <InlineData("SimpleButton4", 0, ".pdf", "%PDF")>
    <InlineData("SimpleButton5", 0, ".csv", "ZQB")>
    Public Sub BicimeGoreKlasoreYazar(dugme As String, tur As Integer, uzanti As String, icerik As String)
        DisaVer(dugme, tur, 0)
        ' Answering "No" keeps the saved file from being opened. The prompt text itself confirms
        ' that the save happened.
        Assert.Equal("Dosya kaydedildi. Şimdi açılsın mı?", Ekran.Cevapla("No"))
        Dim dosyalar = IO.Directory.GetFiles(Klasor)
        ' Comparing against a one-element array proves that exactly one file was written and that
        ' it has the expected name.
        Assert.Equal({"zq kurlar" & uzanti}, dosyalar.Select(Function(d) IO.Path.GetFileName(d)).ToArray())
        Assert.Contains(icerik, Metin(dosyalar(0)))
    End Sub

    ''' <summary>"Windows İle Aç" without a folder or a name warns, and nothing is exported.</summary>
    <Theory>
    <InlineData(False, "Dosyanın Kayıt Edileceği ""Dosya Yolu"" Bulunamadı ...")>
    <InlineData(True, "Lütfen Dosya Adı Belirtiniz ...")>
    Public Sub EksikYolVeAdUyarir(yolVar As Boolean, mesaj As String)
        ' Same steps as DisaVer, but one field is left empty: with yolVar False the path is empty,
        ' with True the name is empty.
        Oturum.FeedAyari(Oturum.FeedDosyasi())
        Dim liste = Oturum.Ac("FrmListDovizKurlari")
        Ekran.Tikla(Uye(Of Object)(liste, "btnDisaVer"))
        Dim f = Ekran.FormBekle(Of AllaRex.FrmExport)()
        Ekran.Yaz(Uye(Of Control)(f, "txtYol"), If(yolVar, Klasor & "/", ""))
        Ekran.Yaz(Uye(Of Control)(f, "txtDosyaAdi"), If(yolVar, "", "zq uyari"))
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton5"))
        Assert.Equal(mesaj, Ekran.Cevapla("OK"))
        ' After the warning is answered, no further message may appear, so the save prompt never
        ' comes.
        Assert.Null(Ekran.MesajBekle(1))
        ' The temp folder is also checked, since preview exports land there.
        Assert.Empty(IO.Directory.GetFiles(IO.Path.GetTempPath(), "zq uyari.*"))
    End Sub

    ''' <summary>
    ''' With the preview target no save prompt is expected. The named preview form must be open, and
    ''' CSV is expected to preview in FrmExcel.
    ''' </summary>
    <Theory>
    <InlineData("SimpleButton1", 1, "FrmExcel")>
    <InlineData("SimpleButton2", 1, "FrmWord")>
    <InlineData("SimpleButton4", 0, "FrmPdf")>
    <InlineData("SimpleButton5", 0, "FrmExcel")>
    Public Sub OnizlemedeAcar(dugme As String, tur As Integer, onizleme As String)
        DisaVer(dugme, tur, 1)
        Assert.Null(Ekran.MesajBekle(0))
        Dim f = Ekran.AcikFormlar().Single(Function(x) x.GetType().Name = onizleme)
        ' Control Text does not hold grid cell values, so the grid's DataTable rows are appended
        ' to the collected text. The PDF preview is checked for its page-count text instead of
        ' data.
        Dim yazi = Ekran.Al(Function() String.Join(" ", Ekran.TumKontroller(f).Select(Function(c) c.Text)))
        Dim grid = Ekran.TumKontroller(f).OfType(Of DevExpress.XtraGrid.GridControl)().FirstOrDefault()
        If grid IsNot Nothing Then
            Dim dt = CType(Ekran.Al(Function() grid.DataSource), DataTable)
            yazi &= String.Join(" ", dt.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray.Select(Function(x) x.ToString)))
        End If
        Assert.Contains(If(onizleme = "FrmPdf", "1 sayfa", "ZQB"), yazi)
    End Sub

    ' Job: the path's button opens the folder dialog; the chosen folder is where the export is written.
    <Fact>
    Public Sub KlasorDugmesiSecilenKlasoreYazdirir()
        Oturum.FeedAyari(Oturum.FeedDosyasi())
        Dim liste = Oturum.Ac("FrmListDovizKurlari")
        Ekran.Tikla(Uye(Of Object)(liste, "btnDisaVer"))
        Dim f = Ekran.FormBekle(Of AllaRex.FrmExport)()
        ' The ButtonEdit's first button opens the folder picker, and the path is chosen through
        ' the dialog rather than typed.
        Dim yol = Uye(Of DevExpress.XtraEditors.ButtonEdit)(f, "txtYol")
        Ekran.Yap(Sub() yol.PerformClick(yol.Properties.Buttons(0)))
        Ekran.KlasorSec(Klasor, f)
        Ekran.Yaz(Uye(Of Control)(f, "txtDosyaAdi"), "zq secilen")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton5"))
        Assert.Equal("Dosya kaydedildi. Şimdi açılsın mı?", Ekran.Cevapla("No"))
        Assert.Contains("ZQB", IO.File.ReadAllText(IO.Path.Combine(Klasor, "zq secilen.csv")))
        ' A slash in the name, as in a report title, is replaced and not taken as a folder.
        Ekran.Yaz(Uye(Of Control)(f, "txtDosyaAdi"), "zq a/b")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton5"))
        Assert.Equal("Dosya kaydedildi. Şimdi açılsın mı?", Ekran.Cevapla("No"))
        ' The slash becomes a space: "zq a/b" is saved as "zq a b.csv" in the chosen folder.
        Assert.True(IO.File.Exists(IO.Path.Combine(Klasor, "zq a b.csv")))
    End Sub

    ' Job: the Excel mode "Metin" writes the cells' displayed text, "Veri" their values, to the folder and for the preview
    ' (in the temp folder). The rates list shows its rates as text (the same either way), so the withholding list's
    ' multiplier (shown "n3") is the column that tells them apart.
    <Theory>
    <InlineData(0, 0)>
    <InlineData(1, 0)>
    <InlineData(1, 1)>
    Public Sub ExcelModunaGoreDegerVeyaMetinYazar(mod_ As Integer, hedef As Integer)
        ' TEVCARPAN is 4. The 'ZQ' description lets Temizle delete the row afterwards.
        Vt.Yap("INSERT INTO ERPMASTER..TEVKIFAT (TEVNO, TEVACIKLAMA, TEVKOD, TEVDETAYACK, TEVCARPAN, TEVBOLEN) VALUES (993, 'ZQ Metin', '6Z3', 'ZQ detay', 4, 10)")
        Dim liste = Oturum.Ac("FrmListTevkifat")
        Ekran.Yaz(Uye(Of Control)(liste, "txtAra"), "ZQ Metin")
        Dim view = Uye(Of DevExpress.XtraGrid.Views.Grid.GridView)(liste, "GridView1")
        ' The display text is read before exporting. If it equalled "4", the two modes would write
        ' the same cell and the test could not tell them apart.
        Dim gosterilen = Ekran.Al(Function() view.GetRowCellDisplayText(0, "TEVCARPAN"))
        Assert.NotEqual("4", gosterilen)
        Ekran.Tikla(Uye(Of Object)(liste, "BarButtonItem2"))
        Dim f = Ekran.FormBekle(Of AllaRex.FrmExport)()
        Ekran.Yaz(Uye(Of Control)(f, "txtYol"), If(hedef = 0, Klasor & "/", ""))
        Ekran.Yaz(Uye(Of Control)(f, "txtDosyaAdi"), "zq tevkifat")
        Ekran.Yap(Sub()
                      Uye(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "cmbExportMode").SelectedIndex = mod_
                      Uye(Of DevExpress.XtraEditors.RadioGroup)(f, "RadioGroup1").SelectedIndex = hedef
                  End Sub)
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        ' Only the folder target asks whether to open the file.
        If hedef = 0 Then Ekran.Cevapla("No")
        ' The file name is the same for both targets; only the folder differs. The .xls extension
        ' is expected even though the kind combo is not set here.
        Using fs = IO.File.OpenRead(IO.Path.Combine(If(hedef = 0, Klasor, IO.Path.GetTempPath()), "zq tevkifat.xls"))
            Dim sh = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheetAt(0)
            ' Row 0 is the header, searched for the "Çarpan" column. Row 1 is the single record
            ' that the search box filtered to.
            Dim hucre = sh.GetRow(1).GetCell(sh.GetRow(0).Cells.First(Function(c) c.StringCellValue = "Çarpan").ColumnIndex)
            ' Mode 0 must write the number 4.0, and mode 1 the displayed string read earlier.
            If mod_ = 0 Then
                Assert.Equal(4.0, hucre.NumericCellValue)
            Else
                Assert.Equal(gosterilen, hucre.StringCellValue)
            End If
        End Using
    End Sub
End Class
