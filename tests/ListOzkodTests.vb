Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Enums
Imports Xunit

''' <summary>FrmListOzkod, the special-code pick-list of one slot of a module, as the depot and service cards open it.</summary>
Public Class ListOzkodTests
    Inherits EkranTesti

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM OZELKOD WHERE OZKODKODU LIKE 'ZQ%'")
    End Sub

    ' Job: the title names the module's slot; only the slot's codes are listed, the search box filters over code and
    ' description; double-click returns the focused code.
    <Fact>
    Public Sub SlotunKodlariListelenirVeSecilir()
        Temizle()
        Vt.Yap("INSERT INTO OZELKOD (OZKODMODUL, OZKODKONU, OZKODKODU, OZKODACIKLAMA) VALUES " &
               "(15, 2, 'ZQ1', 'Kuzey Bölge'), (15, 2, 'ZQ2', 'Güney Bölge'), (15, 3, 'ZQ3', 'Başka Slot'), (41, 2, 'ZQ4', 'Başka Modül')")
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListOzkod(2, Moduller.Depolar))
        Assert.Equal("Depo Özel Kod 2 Listesi", Ekran.Al(Function() d.Form.Text))
        Dim v = Uye(Of GridView)(d.Form, "GridView1")
        Dim kodlar = Function() Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).Select(Function(i) CStr(v.GetRowCellValue(i, "OZKODKODU"))).Where(Function(k) k.StartsWith("ZQ")).ToList())
        Assert.Equal({"ZQ1", "ZQ2"}, kodlar())
        Ekran.Yaz(Uye(Of Control)(d.Form, "txtAra"), "güney")
        Assert.Equal({"ZQ2"}, kodlar())
        Ekran.CiftTikla(Uye(Of Control)(d.Form, "GridControl1"))
        Ekran.Bekle()
        Assert.Equal(DialogResult.OK, d.Sonuc)
        Dim r = d.Form.Result.Single()
        Assert.Equal({"ZQ2", "Güney Bölge"}, {r.OzKod, r.OzAciklama})
    End Sub
End Class
