Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimDizaynTip, the print designs of the modules (OBREDEX_DESIGN) and who may use them (TDESIGNYETKI).</summary>
Public Class TanimDizaynTipTests
    Inherits EkranTesti

    Private Const Dosya As String = "zq_etiket.repx"

    Public Sub New()
        IO.File.WriteAllText(IO.Path.Combine(ObredexCommon.Islemler.Path.DizaynPath, Dosya), "<ReportLayout Name=""zq_etiket""><Column Field=""DEPKOD"" /></ReportLayout>")
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM TDESIGNYETKI WHERE TDESYETKIDESID IN (SELECT DESID FROM OBREDEX_DESIGN WHERE DESCAPTION LIKE 'ZQ%')")
        Vt.Yap("DELETE FROM OBREDEX_DESIGN WHERE DESCAPTION LIKE 'ZQ%'")
        IO.File.Delete(IO.Path.Combine(ObredexCommon.Islemler.Path.DizaynPath, "zq_yeni.repx"))
    End Sub

    ' A saved design of the first module (with ADMIN's permission), opened from the module's list; returns its DESID.
    Private Shared Function KayitliAc(ByRef f As Form) As Integer
        Vt.Yap("INSERT INTO OBREDEX_DESIGN (DESMODUL, DESQUERY, DESNAME, DESCAPTION) VALUES (15, 'SELECT 1 AS X', @p0, 'ZQ Eski Etiket')", Dosya)
        Dim id = CInt(Vt.Deger("SELECT DESID FROM OBREDEX_DESIGN WHERE DESCAPTION='ZQ Eski Etiket'"))
        Vt.Yap("INSERT INTO TDESIGNYETKI (TDESYETKIKULKOD, TDESYETKIDESID, TDESYETKIIZIN) VALUES ('ADMIN', @p0, 1)", id)
        f = Ac()
        Dim liste = Uye(Of GridView)(f, "GridView3")
        Ekran.Yap(Sub() liste.FocusedRowHandle = Enumerable.Range(0, liste.DataRowCount).First(Function(i) CStr(liste.GetRowCellValue(i, "DESCAPTION")) = "ZQ Eski Etiket"))
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl3"))
        Return id
    End Function

    Private Shared Function Ac() As Form
        Dim f = Oturum.Ac("FrmTanimDizaynTip")
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1")) ' the first module, Depo Kartı
        Return f
    End Function

    Private Shared Sub Doldur(f As Form, baslik As String, sorgu As String, p1 As String, dosya As String)
        Ekran.Yaz(Uye(Of Control)(f, "txtDizaynCaption"), baslik)
        Ekran.Yaz(Uye(Of Control)(f, "txtSrg"), sorgu)
        Ekran.Yaz(Uye(Of Control)(f, "txtParam1"), p1)
        Dim ad = Uye(Of ComboBoxEdit)(f, "txtDizaynName")
        If dosya IsNot Nothing Then Ekran.Yap(Sub() ad.SelectedItem = dosya)
    End Sub

    ' Job: a module's design is saved with its query, layout file, caption and the ticked users; picking it from the
    ' module's list fills the editor and ticks its users; the delete removes it with its permissions.
    <Fact>
    Public Sub DizaynKaydedilirAcilirVeSilinir()
        Dim f = Ac()
        Assert.Contains(Dosya, Ekran.Al(Function() Uye(Of ComboBoxEdit)(f, "txtDizaynName").Properties.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()))
        Doldur(f, "ZQ Depo Etiketi", "SELECT DEPKOD FROM DEPO WHERE DEPKOD=@PARAM1", "ZQ1", Dosya)
        Dim yetki = Uye(Of GridView)(f, "GridViewYetkiListesi")
        Ekran.Yap(Sub() yetki.SelectRow(Enumerable.Range(0, yetki.DataRowCount).First(Function(i) CStr(yetki.GetRowCellValue(i, "KULKOD")) = "ADMIN")))
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Dim t = Vt.Tablo("SELECT DESID, DESMODUL, DESNAME, DESQUERY FROM OBREDEX_DESIGN WHERE DESCAPTION='ZQ Depo Etiketi'")
        Assert.Equal("15|" & Dosya & "|SELECT DEPKOD FROM DEPO WHERE DEPKOD=@PARAM1", String.Join("|", t.Rows(0).ItemArray.Skip(1)))
        Dim id = CInt(t.Rows(0)("DESID"))
        Assert.Equal("ADMIN", Vt.Deger("SELECT TDESYETKIKULKOD FROM TDESIGNYETKI WHERE TDESYETKIDESID=@p0", id))

        Ekran.HepsiniKapat()
        f = Ac()
        Dim liste = Uye(Of GridView)(f, "GridView3")
        Ekran.Yap(Sub() liste.FocusedRowHandle = Enumerable.Range(0, liste.DataRowCount).First(Function(i) CStr(liste.GetRowCellValue(i, "DESCAPTION")) = "ZQ Depo Etiketi"))
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl3"))
        Assert.Equal("SELECT DEPKOD FROM DEPO WHERE DEPKOD=@PARAM1", Ekran.Al(Function() Uye(Of Control)(f, "txtSrg").Text))
        Assert.Equal(Dosya, Ekran.Al(Function() CStr(Uye(Of ComboBoxEdit)(f, "txtDizaynName").SelectedItem)))
        yetki = Uye(Of GridView)(f, "GridViewYetkiListesi")
        Assert.Equal({"ADMIN"}, Ekran.Al(Function() yetki.GetSelectedRows().Select(Function(i) CStr(yetki.GetRowCellValue(i, "KULKOD"))).ToArray()))

        Ekran.Tikla(Ekran.Bul(f, "btnSil"))
        Assert.Equal("Seçili dizayn kaydı ve kullanıcı yetkileri silinecektir. Devam etmek istiyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Dizayn kaydı ve bağlı kullanıcı yetkileri silindi.", Ekran.Cevapla("OK"))
        Assert.Equal(0, Vt.Say("OBREDEX_DESIGN", "DESID=@p0", {id}))
        Assert.Equal(0, Vt.Say("TDESIGNYETKI", "TDESYETKIDESID=@p0", {id}))
    End Sub

    ' Job: a saved design opened and saved again updates its own record (no new one) and replaces its permissions.
    <Fact>
    Public Sub KayitliDizaynGuncellenir()
        Dim f As Form = Nothing
        Dim id = KayitliAc(f)
        Doldur(f, "ZQ Yeni Etiket", "SELECT 2 AS X", "", Nothing)
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Dim t = Vt.Tablo("SELECT DESID, DESCAPTION, DESQUERY, DESNAME FROM OBREDEX_DESIGN WHERE DESCAPTION LIKE 'ZQ%'")
        Assert.Equal(id & "|ZQ Yeni Etiket|SELECT 2 AS X|" & Dosya, String.Join("|", t.Rows.Cast(Of DataRow).Single().ItemArray))
        Assert.Equal(1, Vt.Say("TDESIGNYETKI", "TDESYETKIDESID=@p0 AND TDESYETKIKULKOD='ADMIN'", {id}))
    End Sub

    ' Job: "Yeni" empties the editor of an opened design and disables its delete.
    <Fact>
    Public Sub YeniEditoruBosaltir()
        Dim f As Form = Nothing
        KayitliAc(f)
        Assert.Equal("ZQ Eski Etiket", Ekran.Al(Function() Uye(Of Control)(f, "txtDizaynCaption").Text))
        Ekran.Tikla(Ekran.Bul(f, "btnYeni"))
        Assert.Equal({"", "", ""}, {"txtDizaynCaption", "txtSrg", "txtId"}.Select(Function(a) Ekran.Al(Function() Uye(Of Control)(f, a).Text)).ToArray())
        Assert.False(Ekran.Al(Function() Uye(Of DevExpress.XtraBars.BarItem)(f, "btnSil").Enabled))
    End Sub

    ' Job: the file field's second button reads the design folder again: a layout file added since is listed.
    <Fact>
    Public Sub DosyaListesiYenilenir()
        Dim f = Ac()
        Dim ad = Uye(Of ComboBoxEdit)(f, "txtDizaynName")
        Dim dosyalar = Function() Ekran.Al(Function() ad.Properties.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList())
        IO.File.WriteAllText(IO.Path.Combine(ObredexCommon.Islemler.Path.DizaynPath, "zq_yeni.repx"), "<ReportLayout Name=""zq_yeni"" />")
        Assert.DoesNotContain("zq_yeni.repx", dosyalar())
        Ekran.Yap(Sub() ad.PerformClick(ad.Properties.Buttons(1)))
        Assert.Contains("zq_yeni.repx", dosyalar())
    End Sub

    ' "Verileri Getir" refuses an empty query, a parameter the query does not use or lacks, and a query that writes.
    <Theory>
    <InlineData("", "", "Lütfen Sorgu Giriniz ...")>
    <InlineData("SELECT 1", "x", "Lütfen Sorguya Parametre Bilgisi Ekleyiniz ...")>
    <InlineData("SELECT @PARAM1", "", "Lütfen Parametre Belirtiniz ...")>
    <InlineData("SELECT @PARAM1, @PARAM3", "x", "Lütfen Parametre 3 Belirtiniz ...")>
    <InlineData("DELETE FROM DEPO", "", "Sorgu İçerisinde Silme İşlemi Gerçekleştirilemez ...")>
    <InlineData("update DEPO SET DEPADI=''", "", "Sorgu İçerisinde Update İşlemi Gerçekleştirilemez ...")>
    Public Sub SorguKurallari(sorgu As String, p1 As String, mesaj As String)
        Dim f = Ac()
        Doldur(f, "", sorgu, p1, Nothing)
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal(mesaj, Ekran.Cevapla("OK"))
    End Sub

    ' "Verileri Getir" lists the query's rows with the parameter bound.
    <Fact>
    Public Sub SorguVerileriGetirilir()
        Dim f = Ac()
        Doldur(f, "", "SELECT @PARAM1 AS DEGER", "ZQ5", Nothing)
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Dim v = Uye(Of GridView)(f, "GridView2")
        Assert.Equal("ZQ5", Ekran.Al(Function() CStr(v.GetRowCellValue(0, "DEGER"))))
        ' A query that also changes data shows its rows and leaves the data as it was.
        Vt.Yap("CREATE TABLE ZQSORGU (A INT)")
        Vt.Yap("INSERT INTO ZQSORGU (A) VALUES (1)")
        Doldur(f, "", "TRUNCATE TABLE ZQSORGU SELECT COUNT(*) AS DEGER FROM ZQSORGU", "", Nothing)
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal(0, Ekran.Al(Function() CInt(v.GetRowCellValue(0, "DEGER"))))
        Assert.Equal(1, Vt.Say("ZQSORGU"))
        Vt.Yap("DROP TABLE ZQSORGU")
    End Sub

    ' The save refuses a design without a layout file or without a caption.
    <Theory>
    <InlineData("ZQ Başlık", Nothing, "Lütfen Dizayn Dosyası Seçiniz ...")>
    <InlineData("", Dosya, "Lütfen Dizayn Tanımı Belirtiniz ...")>
    Public Sub KayitKurallari(baslik As String, dosya As String, mesaj As String)
        Dim f = Ac()
        Doldur(f, baslik, "SELECT 1 AS X", "", dosya)
        Ekran.Tikla(Ekran.Bul(f, "btnKaydet"))
        Assert.Equal(mesaj, Ekran.Cevapla("OK"))
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal(0, Vt.Say("OBREDEX_DESIGN", "DESCAPTION LIKE 'ZQ%'"))
    End Sub

    ' Job: "Tasarım" runs the query and opens the designer on the chosen layout file with the rows; with no file it asks
    ' for a caption first.
    <Fact>
    Public Sub TasarimciAcilir()
        Dim f = Ac()
        Doldur(f, "", "SELECT @PARAM1 AS DEPKOD", "ZQ5", Nothing)
        Ekran.Tikla(Ekran.Bul(f, "btnTasarim"))
        Assert.Equal("Yeni tasarım açmadan önce Dizayn Tanımı belirtiniz ...", Ekran.Cevapla("OK"))
        Doldur(f, "", "SELECT @PARAM1 AS DEPKOD", "ZQ5", Dosya)
        Ekran.Tikla(Ekran.Bul(f, "btnTasarim"))
        Dim tasarim = Ekran.AcikFormlar().Single(Function(x) x.GetType().Name = "ReportDesignerForm")
        Ekran.Kaydet(tasarim)
        Dim rapor = CType(Ekran.Bul(tasarim, "report"), DevExpress.XtraReports.UI.XtraReport)
        Assert.Equal("zq_etiket", rapor.Name)
        Assert.Equal("ZQ5", CType(rapor.DataSource, DataTable).Rows(0)("DEPKOD"))
    End Sub
End Class
