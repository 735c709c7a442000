Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>The close buttons close their screen; an edited screen asks before it closes: No keeps it open, Yes closes it.</summary>
Public Class W2KapatTests
    Inherits EkranTesti

    <Theory>
    <InlineData("FrmTanimMasMer", "GridView1", "MASMERADI1")>
    <InlineData("FrmTanimCekSenPozisyon", "GridView1", "CSNPOZACIKLAMA")>
    <InlineData("FrmTanimCariFiyat", "GridViewCarFiyat", "CARFIYTUTAR")>
    <InlineData("FrmOdemeTan", "txtaciklama", "")>
    <InlineData("FrmTanimTeslimat", "txtaciklamaKod", "")>
    <InlineData("FrmDepoKarti", "txtdepoadi", "")>
    <InlineData("FrmHizmetKarti", "txthizadi", "")>
    <InlineData("FrmTanIsyeri", "txtIsyeriUnvani", "")>
    <InlineData("FrmTanimTasiyici", "txtTasUnvan", "")>
    Public Sub DegisenEkranKapanmadanSorar(ad As String, kontrol As String, alan As String)
        ' An empty column name means the control is a text box typed into directly; otherwise it
        ' is a grid view whose cell gets edited.
        Dim f = W2Ekran.Ac(ad)
        If alan = "" Then
            Ekran.Yaz(Uye(Of Control)(f, kontrol), "ZQ")
        Else
            Dim gv = Uye(Of GridView)(f, kontrol)
            ' Writes "7" into the given column of the last data row. DataRowCount - 1 turns the
            ' count into that row's index, for example 51 rows gives index 50.
            HucreYaz(gv, Ekran.Al(Function() gv.DataRowCount) - 1, alan, "7")
        End If
        ' An edited screen asks before closing; the question's wording is the same across these
        ' screens.
        Ekran.Kapat(f)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        ' No keeps the form open and undisposed.
        Assert.True(Ekran.Al(Function() f.Visible AndAlso Not f.IsDisposed))
        Ekran.Kapat(f)
        Ekran.Cevapla("Yes")
        ' After Yes, only visibility is checked.
        Assert.False(Ekran.Al(Function() f.Visible))
    End Sub

    <Fact>
    Public Sub CariFiyatYeniSorupTemizler()
        Dim f = W2Ekran.Ac("FrmTanimCariFiyat")
        Dim gv = Uye(Of GridView)(f, "GridViewCarFiyat")
        ' Edits both the group code box and the first price cell, so New has header and grid
        ' changes to discard.
        Ekran.Yaz(Uye(Of Control)(f, "txtGrupKodu"), "ZQF9")
        HucreYaz(gv, 0, "CARFIYTUTAR", "7")
        ' BarButtonItem5 is this screen's New entry, and it asks because of those edits.
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem5"))
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?", Ekran.Cevapla("Yes"))
        Assert.Equal("", Ekran.Al(Function() Uye(Of Control)(f, "txtGrupKodu").Text))
        ' After Yes, both the group code box and the edited cell are empty.
        Assert.Equal("", Ekran.Al(Function() gv.GetRowCellValue(0, "CARFIYTUTAR").ToString))
        ' The grid is rebuilt with 51 blank data rows.
        Assert.Equal(51, Ekran.Al(Function() gv.DataRowCount))
    End Sub

    ' The close button closes the screen (none asks first when nothing was edited).
    <Theory>
    <InlineData("FrmAgirlikHesaplama", "SimpleButton2")>
    <InlineData("FrmMateryalTanimlari", "SimpleButton2")>
    <InlineData("FrmExport", "SimpleButton3")>
    <InlineData("FrmBildirimlerim", "btnKapat")>
    <InlineData("FrmIsletmeBilgileri", "btnKapat")>
    <InlineData("FrmKayitBilgi", "btnKapat")>
    <InlineData("FrmKodDegisiklik_Cari", "btnKapat")>
    <InlineData("FrmListDovizKurlari", "btnKapat")>
    <InlineData("FrmListHizmet_Liste", "btnKapat")>
    <InlineData("FrmListIsyeri", "btnKapat")>
    <InlineData("FrmListSurucu", "btnKapat")>
    <InlineData("FrmListTasiyici", "btnKapat")>
    <InlineData("FrmOdemeTan", "btnKapat")>
    <InlineData("FrmTanDovKur", "btnKapat")>
    <InlineData("FrmTanGTIP", "btnKapat")>
    <InlineData("FrmTanimDizaynTip", "btnKapat")>
    <InlineData("FrmTanimTasiyici", "btnKapat")>
    <InlineData("FrmTanimTeslimat", "btnKapat")>
    <InlineData("FrmTopluKodDegisiklik_Stok", "btnKapat")>
    <InlineData("FrmTanIsyeri", "btnSubeKapat")>
    <InlineData("FrmListIstisna", "btnKapat_ListSirket")>
    <InlineData("FrmListAracPlaka", "BarButtonItem5")>
    <InlineData("FrmListOdeme", "BarButtonItem3")>
    <InlineData("FrmListTevkifat", "BarButtonItem3")>
    <InlineData("FrmTanimCariFiyat", "BarButtonItem3")>
    <InlineData("FrmTanPath", "BtnKapat")>
    <InlineData("FrmParaDonusumBirimleri", "BtnKapat")>
    <InlineData("FrmTanimCarGrup", "BarButtonItem2")>
    <InlineData("FrmTanimCekSenPozisyon", "BarButtonItem2")>
    <InlineData("FrmTanimDetay_Stok_1", "BarButtonItem2")>
    <InlineData("FrmTanimFisTip_Stok", "BarButtonItem2")>
    <InlineData("FrmTanimGenelFisTip_Stok", "BarButtonItem2")>
    <InlineData("FrmTanimMasMer", "BarButtonItem2")>
    Public Sub KapatDugmesiKapatir(ad As String, dugme As String)
        ' Nothing is edited, so the close button may close at once with no question to answer.
        Dim f = W2Ekran.Ac(ad)
        Ekran.Tikla(Uye(Of Object)(f, dugme))
        ' The form is no longer visible after the single click.
        Assert.False(Ekran.Al(Function() f.Visible))
    End Sub
End Class
