Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>An edited screen asks before it closes: No keeps it open, Yes closes it.</summary>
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
End Class
