Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Xunit

''' <summary>FrmTanPath, the company's document and design folders (TPATH), opened from the main menu.</summary>
Public Class TanPathTests
    Inherits EkranTesti

    Private ReadOnly Yedek As DataTable = Vt.Tablo("SELECT * FROM TPATH")

    ' The folders as they were before the test come back (the save rewrites the whole table).
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM TPATH")
        For Each r As DataRow In Yedek.Rows
            Vt.Yap("INSERT INTO TPATH (PATHMODUL, PATHKONU, PATH) VALUES (@p0, @p1, @p2)", r("PATHMODUL"), r("PATHKONU"), r("PATH"))
        Next
    End Sub

    ' Job: the companies whose database exists are listed; picking one loads its folders into the editors by module and subject; a typed folder is saved with
    ' every other one; Temizle after an edit asks first and empties the editors.
    <Fact>
    Public Sub KlasorlerYuklenirVeKaydedilir()
        Vt.Yap("DELETE FROM TPATH")
        Vt.Yap("INSERT INTO TPATH (PATHMODUL, PATHKONU, PATH) VALUES (207, 1, '/zq/dizayn'), (210, 3, '/zq/ndt')")
        Dim f = Oturum.Ac("FrmTanPath")
        ' A save before a company's folders are read is refused, and the stored folders stay.
        Ekran.Yaz(Uye(Of ButtonEdit)(f, "txtPath1_1"), "/zq/urun")
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal("Lütfen şirket seçimi yapınız ...", Ekran.Cevapla("OK"))
        Assert.Equal(2, Vt.Say("TPATH"))
        Dim liste = Uye(Of DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)(f, "RepositoryItemLookUpEdit1")
        Assert.Contains("SIRKET01", Ekran.Al(Function() CType(liste.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SIRDBNAME")).Trim()).ToList()))
        Dim sirket = Uye(Of BarEditItem)(f, "secSirket")
        Ekran.Yap(Sub() sirket.EditValue = "SIRKET01")
        Dim dizayn = Uye(Of ButtonEdit)(f, "txtPath207_1")
        Assert.Equal("/zq/dizayn", Ekran.Al(Function() dizayn.Text))
        Assert.Equal("/zq/ndt", Ekran.Al(Function() Uye(Of ButtonEdit)(f, "txtPath210_3").Text))
        Ekran.Yaz(Uye(Of ButtonEdit)(f, "txtPath1_1"), "/zq/urun")
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal(33, Vt.Say("TPATH"))
        Assert.Equal("/zq/urun", Vt.Deger("SELECT PATH FROM TPATH WHERE PATHMODUL=1 AND PATHKONU=1"))
        Assert.Equal("/zq/dizayn", Vt.Deger("SELECT PATH FROM TPATH WHERE PATHMODUL=207 AND PATHKONU=1"))
        Ekran.Yaz(dizayn, "/zq/baska")
        Ekran.Tikla(Ekran.Bul(f, "btnYeni"))
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?", Ekran.Cevapla("Yes"))
        Assert.Equal("", Ekran.Al(Function() dizayn.Text))
    End Sub

    ' Job: a folder editor's button opens the folder dialog; the chosen folder is written into that editor.
    <Fact>
    Public Sub KlasorDugmesiKlasoruYazar()
        Dim klasor = IO.Path.Combine(IO.Path.GetTempPath(), "zq_tanpath")
        IO.Directory.CreateDirectory(klasor)
        Try
            Dim f = Oturum.Ac("FrmTanPath")
            Dim urun = Uye(Of ButtonEdit)(f, "txtPath1_1")
            Ekran.Yap(Sub() urun.PerformClick(urun.Properties.Buttons(0)))
            Ekran.KlasorSec(klasor, f)
            Assert.Equal(klasor, Ekran.Al(Function() urun.Text))
        Finally
            IO.Directory.Delete(klasor)
        End Try
    End Sub
End Class
