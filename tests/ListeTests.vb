Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports Xunit

''' <summary>The pick-lists: search box filters the grid, Enter or double-click returns the focused row.</summary>
Public Class ListeTests
    Inherits EkranTesti

    ''' <summary>
    ''' Every list here is expected to name its grid GridControl1 with a GridView as MainView; any
    ''' other view type makes the CType throw InvalidCastException.
    ''' </summary>
    Private Shared Function Gorunum(f As Form) As GridView
        Dim g = Uye(Of GridControl)(f, "GridControl1")
        Return CType(Ekran.Al(Function() g.MainView), GridView)
    End Function

    ''' <summary>
    ''' DataRowCount covers only rows passing the current filter, so after a search this returns
    ''' just the matches, in view order; values are trimmed so padded columns compare equal to plain
    ''' literals.
    ''' </summary>
    Private Shared Function Kodlar(v As GridView, alan As String) As List(Of String)
        Return Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).Select(Function(i) CStr(v.GetRowCellValue(i, alan)).Trim()).ToList())
    End Function

    ' FrmListDovizKod, as FrmHizmetKarti and FrmTanimCariFiyat open it: "*" in the search box is a wildcard over code and
    ' name, Enter on the grid returns the focused currency and closes with OK.
    <Fact>
    Public Sub DovizKodAramaVeSecim()
        ' Deleting first as well as in Finally keeps a run that stopped before its Finally from
        ' leaving ZQ currencies behind; the two-dot name uses the default schema of the ERPMASTER
        ' database.
        Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQ%'")
        ' ZQB carries serial 902, multiplier 2.5 and international code QB1, the values read back
        ' from Result after the pick.
        Vt.Yap("INSERT INTO ERPMASTER..DOVTAN (DOVTANSNO, DOVTANKOD, DOVTANADI, DOVTANCARPAN, DOVTANBOLEN, DOVTANESLKOD) VALUES (901, 'ZQA', 'Deneme Akçe', 1, 1, 'QA1'), (902, 'ZQB', 'Deneme Bakır Para', 2.5, 1, 'QB1')")
        Try
            Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDovizKod)
            Dim v = Gorunum(d.Form)
            Assert.Contains("ZQA", Kodlar(v, "DOVTANKOD"))
            ' "zq*bakır" needs "zq" followed later by "bakır": both rows start with ZQ, but only
            ' ZQB's name holds "Bakır", so one row remains, matched regardless of case.
            Ekran.Yaz(Uye(Of Control)(d.Form, "txtAra"), "zq*bakır")
            Assert.Equal({"ZQB"}, Kodlar(v, "DOVTANKOD"))
            ' After the search the focused row is the only one left, so Enter returns ZQB.
            Ekran.Tus(Uye(Of Control)(d.Form, "GridControl1"), Keys.Enter)
            Ekran.Bekle()
            Assert.Equal(DialogResult.OK, d.Sonuc)
            Dim r = d.Form.Result.Single()
            Assert.Equal({"ZQB", "Deneme Bakır Para", "QB1"}, {r.DovKod, r.DovKodAd, r.DovKodIntKod})
            Assert.Equal(902, r.DovKodSiraNo)
            Assert.Equal(2.5D, r.DovKodCarpan)
        Finally
            Vt.Yap("DELETE FROM ERPMASTER..DOVTAN WHERE DOVTANKOD LIKE 'ZQ%'")
        End Try
    End Sub

    ' FrmListCarGrup from the main menu: an empty search lists every group, a quote in the search is taken as text,
    ' double-click returns the group.
    <Fact>
    Public Sub CariGrupListesiVeSecim()
        Vt.Yap("DELETE FROM CARGRUP WHERE CARGRPKOD LIKE 'ZQ%'")
        Vt.Yap("INSERT INTO CARGRUP (CARGRPKOD, CARGRPADI, CARGRPADI2, CARGRPUSTKOD) VALUES ('ZQ1', 'Bayiler', 'B2', ''), ('ZQ2', 'Ali''nin Grubu', '', 'ZQ1')")
        Try
            Dim f = CType(Oturum.Ac("FrmListCarGrup"), AllaRex.FrmListCarGrup)
            Dim v = Gorunum(f)
            ' An empty search must show the whole CARGRUP table, so the count is compared with
            ' Vt.Say over all rows, not only the ZQ ones.
            Assert.Equal(Vt.Say("CARGRUP"), Ekran.Al(Function() v.DataRowCount))
            ' The doubled quote in the INSERT stores Ali'nin Grubu; the search text keeps its
            ' single quote, and only ZQ2 is expected to match it.
            Ekran.Yaz(Uye(Of Control)(f, "txtAra"), "ali'nin")
            Assert.Equal({"ZQ2"}, Kodlar(v, "CARGRPKOD"))
            Ekran.Yaz(Uye(Of Control)(f, "txtAra"), "ZQ1")
            Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1"))
            ' Opened through Oturum.Ac rather than as a dialog, the form is checked only through
            ' its Result.
            Dim r = f.Result.Single()
            Assert.Equal({"ZQ1", "Bayiler", "B2"}, {r.GrpKod, r.GrpAdı, r.GrpAdı2})
        Finally
            Vt.Yap("DELETE FROM CARGRUP WHERE CARGRPKOD LIKE 'ZQ%'")
        End Try
    End Sub

    ' The other pick-lists, each on its own table: the search box narrows the grid to the row whose name matches, Enter
    ' returns that row's code in Result. Those in the main menu are opened from it, the others as their callers do.
    ' ek: further columns the list filters on ("COL=value;...").
    <Theory>
    <InlineData("FrmListCarFiyat", "CARFIYAT", "CARFIYKOD", "CARFIYADI", "FiyKod", "")>
    <InlineData("FrmListCekSen", "CSNPOZTIP", "CSNPOZKOD", "CSNPOZACIKLAMA", "CsnPozKod", "")>
    <InlineData("FrmListKulKart", "ERPMASTER..TKULDETAY", "KULKOD", "KULADI", "KulKod", "KULFLAG=1")>
    <InlineData("FrmListMasMer", "MASRAFMER", "MASMERKOD", "MASMERADI1", "MasMerKod", "")>
    <InlineData("FrmListMuhSinifGrup", "MUHSINIFGRUP", "MUHSGKOD", "MUHSGADI1", "GrupKod", "")>
    <InlineData("FrmListOperator", "TOPERATOR", "OPRKOD", "OPRADISOYADI", "OPRKOD", "OPRDURUM=1")>
    <InlineData("FrmListSatici", "SATPLSKART", "SATPLSKOD", "SATPLSUNVAN", "SatKod", "")>
    <InlineData("FrmListSirket", "ERPMASTER..SIRKET", "SIRKOD", "SIRKISAADI", "SirketKodu", "")>
    <InlineData("FrmListVerdaire", "ERPMASTER..TVERDAIRE", "VERKOD", "VERDAIRE", "VergiKodu", "")>
    <InlineData("FrmListDovizTur", "ERPMASTER..DOVTUR", "DOVTURKOD", "DOVTURADI", "DovTurKod", "")>
    <InlineData("FrmListStkBirim", "STKBIRIM", "STKBIRIMKOD", "STKBIRIMAD", "BrmKod", "")>
    <InlineData("FrmListOzkod", "OZELKOD", "OZKODKODU", "OZKODACIKLAMA", "OzKod", "OZKODMODUL=15;OZKODKONU=2")>
    <InlineData("FrmListEvrakNo", "EVRAKNO", "EVRONTAKI", "EVRACIKLAMA", "EvrOnTaki", "EVRNOMODUL=1")>
    <InlineData("FrmListHizmet", "HIZMET", "HIZKOD", "HIZADI", "HizKod", "")>
    <InlineData("FrmListDepo", "DEPO", "DEPKOD", "DEPADI", "DepKod", "")>
    Public Sub ListedenArananSecilir(formAdi As String, tablo As String, kod As String, ad As String, sonucAlani As String, ek As String)
        ' ek "OZKODMODUL=15;OZKODKONU=2" becomes the pairs (OZKODMODUL, 15) and (OZKODKONU, 2); an
        ' empty ek gives no pairs because empty entries are dropped.
        Dim ekler = ek.Split({";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) x.Split("="c)).ToList()
        ' sil matches on the code column's ZQ prefix and runs both before the inserts and in
        ' Finally.
        Dim sil = Sub() Vt.Yap("DELETE FROM " & tablo & " WHERE " & kod & " LIKE 'ZQ%'")
        sil()
        Try
            ' Both names start with "Zq", so the search "zqbeta" tells them apart only by what
            ' follows.
            For Each satir In {({"ZQ1", "Zqalfa Kayıt"}), ({"ZQ2", "Zqbeta Kayıt"})}
                ' For FrmListOzkod this builds INSERT INTO OZELKOD
                ' (OZKODKODU,OZKODACIKLAMA,OZKODMODUL,OZKODKONU) VALUES (@p0, @p1,15,2): code and
                ' name go in as parameters, while ek values are pasted as SQL text and so must be
                ' literals such as the numbers used here.
                Vt.Yap("INSERT INTO " & tablo & " (" & String.Join(",", {kod, ad}.Concat(ekler.Select(Function(x) x(0)))) & ") VALUES (@p0, @p1" &
                       String.Concat(ekler.Select(Function(x) "," & x(1))) & ")", satir(0), satir(1))
            Next
            Dim f As Form
            ' Lists that take constructor arguments or are opened as dialogs are built directly;
            ' the rest open by name. FrmListOzkod gets slot 2, matching its OZKODKONU=2.
            Select Case formAdi
                Case "FrmListDovizTur" : f = Oturum.DiyalogAc(Function() New AllaRex.FrmListDovizTur).Form
                Case "FrmListStkBirim" : f = Oturum.DiyalogAc(Function() New AllaRex.FrmListStkBirim).Form
                Case "FrmListOzkod" : f = Oturum.DiyalogAc(Function() New AllaRex.FrmListOzkod(2, ObredexCommon.Obredex.Enums.Moduller.Depolar)).Form
                Case "FrmListEvrakNo" : f = Oturum.DiyalogAc(Function() New AllaRex.FrmListEvrakNo(ObredexCommon.Obredex.Enums.Moduller.Stok)).Form
                Case "FrmListHizmet" : f = Oturum.DiyalogAc(Function() New AllaRex.FrmListHizmet(True)).Form
                Case "FrmListDepo" : f = Oturum.DiyalogAc(Function() New AllaRex.FrmListDepo(True)).Form
                Case Else : f = Oturum.Ac(formAdi)
            End Select
            Dim v = Gorunum(f)
            Assert.Contains("ZQ1", Kodlar(v, kod))
            Ekran.Yaz(Uye(Of Control)(f, "txtAra"), "zqbeta")
            Assert.Equal({"ZQ2"}, Kodlar(v, kod))
            Ekran.Tus(Uye(Of Control)(f, "GridControl1"), Keys.Enter)
            ' The form types differ, so Result is read by reflection as a public field and cast to
            ' IList; if a form had no such field, GetField would return Nothing and GetValue would
            ' throw.
            Dim sonuc = CType(f.GetType().GetField("Result").GetValue(f), IList)
            Assert.Equal(1, sonuc.Count)
            ' CallByName reads the named member late-bound, and the value is trimmed for padded
            ' columns.
            Assert.Equal("ZQ2", CStr(CallByName(sonuc(0), sonucAlani, CallType.Get)).Trim())
        Finally
            sil()
        End Try
    End Sub

    ' Escape on the grid closes a pick-list without a pick.
    <Fact>
    Public Sub EscapeSecmedenKapatir()
        Dim d = Oturum.DiyalogAc(Function() New AllaRex.FrmListDovizKod)
        Ekran.Tus(Uye(Of Control)(d.Form, "GridControl1"), Keys.Escape)
        Ekran.Bekle()
        Assert.Equal(DialogResult.Cancel, d.Sonuc)
        ' Escape must leave Result empty as well as setting Cancel.
        Assert.Empty(d.Form.Result)
    End Sub
End Class
