Imports AllaRex
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>The licence screens (the licence server refuses: they show no licence) and the barcode scan entry.</summary>
Public Class LisansVeBarkodTests
    Inherits EkranTesti

    ''' <summary>
    ''' Each test gets a fresh instance, so this clears barcodes left by an earlier run before the
    ''' scan test adds its own.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' Only barcodes starting with ZQ are removed, the prefix of the one row this class inserts, so
    ''' other barcode data is left alone.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM STKBARKOD WHERE STKBARKOD LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub LisansBilgisiLisansYokGosterirVeListesiBosAcilir()
        Dim f = Oturum.Ac("FrmLisansBilgisi")
        Assert.Equal("", Ekran.Al(Function() Uye(Of Control)(f, "txtFirmaUnvan").Text))
        Assert.Equal("", Ekran.Al(Function() Uye(Of Control)(f, "txtLisansBitisTarihi").Text))
        ' Now.Year is read when the test runs, so the expected prefix "© <year> " holds in any
        ' year.
        Assert.StartsWith("© " & Now.Year & " ", Ekran.Al(Function() Uye(Of Control)(f, "txtGizlilik").Text))
        ' the link is clicked with the mouse (the form's document area lies behind it)
        Ekran.FareIleTikla(Uye(Of Control)(f, "LabelControl3"), New Point(5, 5))
        ' The licence list opened by the link is waited for with a limit of 5; a grid with zero
        ' data rows is what "no licence" looks like on that screen.
        Dim liste = Ekran.FormBekle(Of FrmLisans)(5)
        Assert.NotNull(liste)
        Assert.Equal(0, Ekran.Al(Function() Uye(Of GridView)(liste, "GridViewLisansListesi").DataRowCount))
        ' The close button is judged by the form no longer being visible, not by it being
        ' disposed.
        Ekran.Tikla(Uye(Of Control)(f, "SimpleButton1"))
        Assert.True(Ekran.Al(Function() Not f.Visible))
    End Sub

    <Fact>
    Public Sub BarkodOkutulincaStokKoduVeMiktarAlinir()
        ' This single mapping, ZQ8690001 to stock code ZQSTK1, is what every scan below resolves
        ' against.
        Vt.Yap("INSERT INTO STKBARKOD (STKBARKOD, STKBARSTKKOD) VALUES ('ZQ8690001', 'ZQSTK1')")
        Dim d = Oturum.DiyalogAc(Function()
                                     Dim gv As New GridView
                                     ' The form is built on a new, empty GridView with BARKOD and
                                     ' MIKTAR columns, so the scans fill no existing grid.
                                     Return New FrmSeriBarkodGiris(gv, New GridColumn With {.FieldName = "BARKOD"}, New GridColumn With {.FieldName = "MIKTAR"})
                                 End Function)
        Dim f = d.Form
        Dim barkod = Uye(Of Control)(f, "txtBarKod")
        ' A scan before any quantity is typed is taken without an error.
        Ekran.Yaz(barkod, "ZQ8690001")
        Ekran.Tus(barkod, Keys.Enter)
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal("ZQSTK1", Ekran.Al(Function() f.StkKod))
        ' With quantity 3 typed and chkMiktar checked, the next scan should take Miktar 3, then
        ' empty the barcode box and reset txtMiktar to 0 for the next scan.
        Ekran.Yaz(Uye(Of Control)(f, "txtMiktar"), "3")
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.CheckEdit)(f, "chkMiktar").Checked = True)
        Ekran.Yaz(barkod, "ZQ8690001")
        Ekran.Tus(barkod, Keys.Enter)
        Assert.Equal("ZQSTK1", Ekran.Al(Function() f.StkKod))
        Assert.Equal(3D, Ekran.Al(Function() f.Miktar))
        Assert.Equal("", Ekran.Al(Function() barkod.Text))
        Assert.Equal(0D, Ekran.Al(Function() CDec(Uye(Of DevExpress.XtraEditors.TextEdit)(f, "txtMiktar").EditValue)))
        ' An unknown code clears StkKod and raises no message box, checked with a wait of 0.
        Ekran.Yaz(barkod, "ZQ0000")
        Ekran.Tus(barkod, Keys.Enter)
        Assert.Equal("", Ekran.Al(Function() f.StkKod))
        Assert.Null(Ekran.MesajBekle(0))
        ' Ekran.Bekle lets the dialog finish closing before its Sonuc is read.
        Ekran.Calistir(Sub() f.DialogResult = DialogResult.Cancel)
        Ekran.Bekle()
        Assert.Equal(DialogResult.Cancel, d.Sonuc)
    End Sub
End Class
