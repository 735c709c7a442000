Imports AllaRex
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

Public Class StkFiyatTipTests
    Inherits EkranTesti

    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' Only rows whose name starts with ZQ are removed, so rows the test did not insert stay;
        ' the constructor runs it so rows left by an earlier run are gone before the inserts.
        Vt.Yap("DELETE FROM STKFIYTIP WHERE STKFTFIYADI LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub SatisListesiSadeceSatisFiyatlariniGosterirVeSecer()
        ' Both ZQ rows share the description ZQW2 but differ in type, 1 and 2, so the list opened
        ' for sales must keep only 9972.
        Vt.Yap("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI, STKFTFIYACK, STKFTFIYTIPI, STKFTFIYKDVNO) VALUES (9971, 'ZQ Alış', 'ZQW2', 1, 1)")
        Vt.Yap("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI, STKFTFIYACK, STKFTFIYTIPI, STKFTFIYKDVNO) VALUES (9972, 'ZQ Satış', 'ZQW2', 2, 3)")
        Dim d = Oturum.DiyalogAc(Function() New FrmListStkFiyatTip(FrmListStkFiyatTip.FiyTip.Satis))
        ' The search text matches both rows by name and description, so a count of one shows the
        ' list has dropped the type-1 row.
        Ekran.Yaz(Uye(Of Control)(d.Form, "txtAra"), "ZQ*ZQW2")
        Assert.Equal(1, Ekran.Al(Function() Uye(Of GridView)(d.Form, "GridView1").DataRowCount))
        Ekran.CiftTikla(Uye(Of Control)(d.Form, "GridControl1"))
        Ekran.Bekle()
        Assert.Equal(DialogResult.OK, d.Sonuc)
        ' The double-clicked row's number, type and KDV number come back in the form's first
        ' result.
        Assert.Equal(9972, d.Form.Result(0).FiyNo)
        Assert.Equal(2, d.Form.Result(0).FiyTip)
        Assert.Equal(3, d.Form.Result(0).FiyKdvNo)
    End Sub
End Class
