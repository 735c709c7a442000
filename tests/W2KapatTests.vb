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
    Public Sub DegisenEkranKapanmadanSorar(ad As String, kontrol As String, alan As String)
        Dim f = Oturum.Ac(ad)
        If alan = "" Then
            Ekran.Yaz(Uye(Of Control)(f, kontrol), "ZQ")
        Else
            Dim gv = Uye(Of GridView)(f, kontrol)
            HucreYaz(gv, Ekran.Al(Function() gv.DataRowCount) - 1, alan, "7")
        End If
        Ekran.Kapat(f)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        Assert.True(Ekran.Al(Function() f.Visible AndAlso Not f.IsDisposed))
        Ekran.Kapat(f)
        Ekran.Cevapla("Yes")
        Assert.False(Ekran.Al(Function() f.Visible))
    End Sub

    <Fact>
    Public Sub CariFiyatYeniSorupTemizler()
        Dim f = Oturum.Ac("FrmTanimCariFiyat")
        Dim gv = Uye(Of GridView)(f, "GridViewCarFiyat")
        Ekran.Yaz(Uye(Of Control)(f, "txtGrupKodu"), "ZQF9")
        HucreYaz(gv, 0, "CARFIYTUTAR", "7")
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem5"))
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?", Ekran.Cevapla("Yes"))
        Assert.Equal("", Ekran.Al(Function() Uye(Of Control)(f, "txtGrupKodu").Text))
        Assert.Equal("", Ekran.Al(Function() gv.GetRowCellValue(0, "CARFIYTUTAR").ToString))
        Assert.Equal(51, Ekran.Al(Function() gv.DataRowCount))
    End Sub

    ' The close button closes the screen (soru: the screen asks before closing though nothing was edited; Yes is answered).
    <Theory>
    <InlineData("FrmAgirlikHesaplama", "SimpleButton2", False)>
    <InlineData("FrmMateryalTanimlari", "SimpleButton2", False)>
    <InlineData("FrmExport", "SimpleButton3", False)>
    <InlineData("FrmBildirimlerim", "btnKapat", False)>
    <InlineData("FrmIsletmeBilgileri", "btnKapat", False)>
    <InlineData("FrmKayitBilgi", "btnKapat", False)>
    <InlineData("FrmKodDegisiklik_Cari", "btnKapat", False)>
    <InlineData("FrmListDovizKurlari", "btnKapat", False)>
    <InlineData("FrmListHizmet_Liste", "btnKapat", False)>
    <InlineData("FrmListIsyeri", "btnKapat", False)>
    <InlineData("FrmListSurucu", "btnKapat", False)>
    <InlineData("FrmListTasiyici", "btnKapat", False)>
    <InlineData("FrmOdemeTan", "btnKapat", False)>
    <InlineData("FrmTanDovKur", "btnKapat", False)>
    <InlineData("FrmTanGTIP", "btnKapat", False)>
    <InlineData("FrmTanimDizaynTip", "btnKapat", False)>
    <InlineData("FrmTanimTasiyici", "btnKapat", False)>
    <InlineData("FrmTanimTeslimat", "btnKapat", False)>
    <InlineData("FrmTopluKodDegisiklik_Stok", "btnKapat", False)>
    <InlineData("FrmTanIsyeri", "btnSubeKapat", False)>
    <InlineData("FrmListIstisna", "btnKapat_ListSirket", False)>
    <InlineData("FrmListAracPlaka", "BarButtonItem5", False)>
    <InlineData("FrmListOdeme", "BarButtonItem3", False)>
    <InlineData("FrmListTevkifat", "BarButtonItem3", False)>
    <InlineData("FrmTanimCariFiyat", "BarButtonItem3", False)>
    <InlineData("FrmTanPath", "BtnKapat", False)>
    <InlineData("FrmParaDonusumBirimleri", "BtnKapat", False)>
    <InlineData("FrmTanimCarGrup", "BarButtonItem2", False)>
    <InlineData("FrmTanimCekSenPozisyon", "BarButtonItem2", False)>
    <InlineData("FrmTanimDetay_Stok_1", "BarButtonItem2", False)>
    <InlineData("FrmTanimFisTip_Stok", "BarButtonItem2", False)>
    <InlineData("FrmTanimGenelFisTip_Stok", "BarButtonItem2", False)>
    <InlineData("FrmTanimMasMer", "BarButtonItem2", False)>
    Public Sub KapatDugmesiKapatir(ad As String, dugme As String, soru As Boolean)
        Dim f = W2Ekran.Ac(ad)
        Ekran.Tikla(Uye(Of Object)(f, dugme))
        If soru Then Ekran.Cevapla("Yes")
        Assert.False(Ekran.Al(Function() f.Visible))
    End Sub
End Class
