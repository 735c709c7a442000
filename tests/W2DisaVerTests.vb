Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports Xunit

''' <summary>The export button of each screen opens the export screen (FrmExport) on its grid.</summary>
Public Class W2DisaVerTests
    Inherits EkranTesti

    <Theory>
    <InlineData("FrmListMasMer", "GroupControl2")>
    <InlineData("FrmListCekSen", "GroupControl2")>
    <InlineData("FrmListCarFiyat", "GroupControl2")>
    <InlineData("FrmOdemeTan", "GroupControl2")>
    <InlineData("FrmTanimTeslimat", "GroupControl2")>
    <InlineData("FrmTanimMasMer", "btnDisaVer")>
    <InlineData("FrmListOdeme", "BarButtonItem2")>
    <InlineData("FrmListTevkifat", "BarButtonItem2")>
    <InlineData("FrmParaDonusumBirimleri", "BtnDisaVer")>
    <InlineData("FrmTanimCariFiyat", "XtraTabControl1")>
    Public Sub DisaVerAcilir(ad As String, dugme As String)
        Dim f = Oturum.Ac(ad)
        Dim d = Uye(Of Object)(f, dugme)
        If TypeOf d Is GroupControl Then
            Dim g = CType(d, GroupControl)
            Ekran.Yap(Sub() g.PerformButtonClick(g.CustomHeaderButtons(0)))
        ElseIf TypeOf d Is XtraTabControl Then
            Dim t = CType(d, XtraTabControl)
            Ekran.Yap(Sub() t.PerformHeaderButtonClick(t.CustomHeaderButtons(0)))
        Else
            Ekran.Tikla(d)
        End If
        Assert.NotNull(Ekran.FormBekle(Of AllaRex.FrmExport)(5))
    End Sub
End Class
