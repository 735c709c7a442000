Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports Xunit

''' <summary>The export button of each screen opens the export screen (FrmExport) on its grid.</summary>
Public Class W2DisaVerTests
    Inherits EkranTesti

    ' The export button (a group's header button, a toolbar item) opens FrmExport; pick-lists open as their callers open them.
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
    <InlineData("FrmListBolgeAdres", "GroupControl2")>
    <InlineData("FrmListCarGrup", "GroupControl2")>
    <InlineData("FrmListDovizKod", "GroupControl2")>
    <InlineData("FrmListDovizTur", "GroupControl2")>
    <InlineData("FrmListEvrakNo", "GroupControl2")>
    <InlineData("FrmListKulKart", "GroupControl2")>
    <InlineData("FrmListMuhSinifGrup", "GroupControl2")>
    <InlineData("FrmListOperator", "GroupControl2")>
    <InlineData("FrmListOzkod", "GroupControl2")>
    <InlineData("FrmListSatici", "GroupControl2")>
    <InlineData("FrmListSirket", "GroupControl2")>
    <InlineData("FrmListStkBirim", "GroupControl2")>
    <InlineData("FrmListStkFiyat", "GroupControl2")>
    <InlineData("FrmListStkFiyatTip", "GroupControl2")>
    <InlineData("FrmListVerdaire", "GroupControl2")>
    <InlineData("FrmListHizmet_Liste", "btnDisaVer")>
    <InlineData("FrmListIstisna", "btnDisaVer")>
    <InlineData("FrmListIsyeri", "btnDisaVer")>
    <InlineData("FrmListSurucu", "btnDisaVer")>
    <InlineData("FrmTopluKodDegisiklik_Stok", "btnDisaVer")>
    Public Sub DisaVerAcilir(ad As String, dugme As String)
        ' Opens the screen the way its caller would, so pick-lists and menu screens start in their
        ' usual state.
        Dim f = W2Ekran.Ac(ad)
        ' Fetched as Object because the named member is a group box, a tab control, a button or a
        ' bar item, depending on the row.
        Dim d = Uye(Of Object)(f, dugme)
        ' Group and tab headers hold the export action as their first custom header button, so it
        ' is pressed through the control's own button-click method rather than clicked.
        If TypeOf d Is GroupControl Then
            Dim g = CType(d, GroupControl)
            Ekran.Yap(Sub() g.PerformButtonClick(g.CustomHeaderButtons(0)))
        ElseIf TypeOf d Is XtraTabControl Then
            Dim t = CType(d, XtraTabControl)
            Ekran.Yap(Sub() t.PerformHeaderButtonClick(t.CustomHeaderButtons(0)))
        Else
            ' Plain buttons and bar items go through Ekran.Tikla.
            Ekran.Tikla(d)
        End If
        ' The test passes only when an FrmExport form appears within the wait given; a null result
        ' fails the test.
        Assert.NotNull(Ekran.FormBekle(Of AllaRex.FrmExport)(5))
    End Sub
End Class
