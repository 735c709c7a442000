Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' FrmTanimFisTip, the company's settings per voucher type of one module, opened from the main menu per module; its cell
''' pickers (FrmListEvrakNo and the voucher-type lists) write into the focused cell; the save rewrites the module's table.
''' </summary>
Public Class TanimFisTipTests
    Inherits EkranTesti

    ' The company tables the save rewrites, as they were before the test; the master rows the test adds.
    Private ReadOnly Yedekler As New Dictionary(Of String, DataTable)
    ''' <summary>
    ''' SQL deletes queued during the test and run first in Temizle; GenelTip and the tests append
    ''' to it for the master and list rows they insert.
    ''' </summary>
    Private ReadOnly Sil As New List(Of String)

    ''' <summary>
    ''' Snapshots a whole company table keyed by its name, so Temizle can rewrite it after the
    ''' form's save has changed it.
    ''' </summary>
    Private Sub Yedekle(tablo As String)
        Yedekler(tablo) = Vt.Tablo("SELECT * FROM " & tablo)
    End Sub

    ''' <summary>
    ''' Runs the queued deletes first, then for each snapshot empties the table and reinserts every
    ''' saved row, so each company table ends as it was before the test.
    ''' </summary>
    Protected Overrides Sub Temizle()
        For Each s In Sil
            Vt.Yap(s)
        Next
        For Each y In Yedekler
            Vt.Yap("DELETE FROM " & y.Key)
            ' Column names come from the snapshot, so the insert names every column and binds one
            ' parameter per column in the same order.
            Dim kolonlar = y.Value.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
            For Each r As DataRow In y.Value.Rows
                ' For a table with columns A and B this builds INSERT INTO T (A,B) VALUES
                ' (@p0,@p1) and passes the row's A and B values as the two parameters.
                Vt.Yap("INSERT INTO " & y.Key & " (" & String.Join(",", kolonlar) & ") VALUES (" &
                       String.Join(",", kolonlar.Select(Function(c, i) "@p" & i)) & ")", kolonlar.Select(Function(c) r(c)).ToArray())
            Next
        Next
    End Sub

    ' A master voucher type (deleted after the test) and the module's company table saved for restoring.
    Private Sub GenelTip(onEk As String, sirketTablo As String, no As Integer, kod As String, Optional tip As Integer = 1)
        ' The URT master table carries an extra T in front; every other prefix just takes
        ' GENFISTIP, so STK gives STKGENFISTIP.
        Dim tablo = If(onEk = "URT", "TURTGENFISTIP", onEk & "GENFISTIP")
        ' CAR and CSN master tables get no type column, so their insert binds only @p0 to @p2; the
        ' others add @p3, so STK writes the tip value into STKGENFTTIP.
        Dim tipAlani = If(onEk = "CAR" OrElse onEk = "CSN", "", ", " & onEk & "GENFTTIP")
        ' Deleting the number first lets the insert go through even when an earlier run left the
        ' row behind.
        Vt.Yap("DELETE FROM ERPMASTER.." & tablo & " WHERE " & onEk & "GENFTNO=@p0", no)
        Vt.Yap("INSERT INTO ERPMASTER.." & tablo & " (" & onEk & "GENFTNO, " & onEk & "GENFTKOD, " & onEk & "GENFTACIKLAMA" & tipAlani &
               ") VALUES (@p0, @p1, @p2" & If(tipAlani = "", "", ", @p3") & ")", no, kod, kod & " açıklama", tip)
        ' The delete is queued rather than run now, so the master type stays for the whole test
        ' and is removed in Temizle.
        Sil.Add("DELETE FROM ERPMASTER.." & tablo & " WHERE " & onEk & "GENFTNO=" & no)
        ' A null table marks a module that only feeds a picker; a table already snapshotted in
        ' this test is not taken again, so the restore keeps the state from before the first
        ' change.
        If sirketTablo IsNot Nothing AndAlso Not Yedekler.ContainsKey(sirketTablo) Then Yedekle(sirketTablo)
    End Sub

    ''' <summary>
    ''' Returns the handle of the first data row whose cell matches the value as text, so 9901 and
    ''' "9901" compare equal; First throws when no row matches, which fails the test.
    ''' </summary>
    Private Shared Function Satir(v As GridView, alan As String, deger As Object) As Integer
        Return Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).First(Function(i) Convert.ToString(v.GetRowCellValue(i, alan)) = Convert.ToString(deger)))
    End Function

    ''' <summary>
    ''' Clicks the save item, then answers the confirmation with Yes and the success message with
    ''' OK, checking both texts in that order.
    ''' </summary>
    Private Shared Sub Kaydet(f As Form)
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
    End Sub

    ' Job (Stok): the master types are listed with the company's settings; the Evrak No button lists the module's number
    ' series (searchable) and writes the picked one into the cell; the save writes the row, a blank design file as the
    ' default one; a reopen shows the saved series.
    <Fact>
    Public Sub StokEvrakNoSecilirVeKaydedilir()
        ' STKFISTIP is snapshotted here because the save rewrites it.
        GenelTip("STK", "STKFISTIP", 9901, "ZQS1")
        Vt.Yap("DELETE FROM EVRAKNO WHERE EVRONTAKI LIKE 'ZQ%'")
        ' Two series belong to module 1 and one to module 2, so the Stok picker must list only ZQA
        ' and ZQB; EVRSIRANO is the value written into the cell.
        Vt.Yap("INSERT INTO EVRAKNO (EVRNOMODUL, EVRACIKLAMA, EVRONTAKI, EVRNO, EVRHANEBOY, EVRSIRANO) VALUES " &
               "(1, 'Deneme Seri', 'ZQA', 5, 6, 7701), (1, 'Deneme Ikinci', 'ZQB', 9, 6, 7702), (2, 'Cari Seri', 'ZQC', 1, 6, 7703)")
        Sil.Add("DELETE FROM EVRAKNO WHERE EVRONTAKI LIKE 'ZQ%'")
        Dim f = Oturum.Ac("FrmTanimFisTip_Stok")
        Dim v = Uye(Of GridView)(f, "GridView1")
        Dim i = Satir(v, "STKGENFTNO", 9901)
        Assert.Equal("ZQS1", Ekran.Al(Function() CStr(v.GetRowCellValue(i, "STKGENFTKOD"))))
        Ekran.HucreDugmesi(v, i, "STKFTEVRAKNO")
        Dim lst = Ekran.FormBekle(Of AllaRex.FrmListEvrakNo)()
        Dim lv = Uye(Of GridView)(lst, "GridView1")
        ' Only ZQ prefixes are kept, so series already in the database do not affect the
        ' comparison.
        Dim onTakilar = Function() Ekran.Al(Function() Enumerable.Range(0, lv.DataRowCount).Select(Function(k) CStr(lv.GetRowCellValue(k, "EVRONTAKI"))).Where(Function(x) x.StartsWith("ZQ")).ToList())
        Assert.Equal({"ZQA", "ZQB"}, onTakilar())
        ' The search joins a description part and a lower-case prefix with an asterisk and still
        ' leaves ZQB alone.
        Ekran.Yaz(Uye(Of Control)(lst, "txtAra"), "Ikinci*zqb")
        Assert.Equal({"ZQB"}, onTakilar())
        ' Enter on the grid picks the focused series and writes its EVRSIRANO, 7702, into the
        ' row's cell.
        Ekran.Tus(Uye(Of Control)(lst, "GridControl1"), Keys.Enter)
        Assert.Equal(7702, CInt(Ekran.Al(Function() v.GetRowCellValue(i, "STKFTEVRAKNO"))))
        Ekran.Yap(Sub()
                      v.SetRowCellValue(i, "STKFTONAY", True)
                      v.SetRowCellValue(i, "STKFTMAXSATIR", 25)
                  End Sub)
        Kaydet(f)
        Dim t = Vt.Tablo("SELECT STKFTMODUL, STKFTKOD, STKFTEVRAKNO, STKFTONAY, STKFTDIZDOS, STKFTMAXSATIR FROM STKFISTIP WHERE STKFTNO=9901")
        ' Booleans become 1 or 0 before joining; the row reads module 1, code ZQS1, series 7702,
        ' approval on, the default design file for the blank one, and 25.
        Assert.Equal("1|ZQS1|7702|1|stk_stokfis.edf|25", String.Join("|", t.Rows(0).ItemArray.Select(Function(x) Convert.ToString(If(TypeOf x Is Boolean, If(x, 1, 0), x)))))
        ' Closing every form and reopening reads the row back from the database instead of the
        ' open grid.
        Ekran.HepsiniKapat()
        f = Oturum.Ac("FrmTanimFisTip_Stok")
        v = Uye(Of GridView)(f, "GridView1")
        Assert.Equal(7702, CInt(Ekran.Al(Function() v.GetRowCellValue(Satir(v, "STKGENFTNO", 9901), "STKFTEVRAKNO"))))
    End Sub

    ' Job (Stok): the price-type button lists the price types of the row's direction (purchase or sale), the group button
    ' lists the accounting groups; the picks are saved.
    <Fact>
    Public Sub StokFiyatTipiVeMuhasebeGrubuSecilir()
        ' The master type is given tip 2, so the price-type list is expected to offer only the
        ' type-2 ZQ row.
        GenelTip("STK", "STKFISTIP", 9907, "ZQS2", 2)
        Vt.Yap("DELETE FROM STKFIYTIP WHERE STKFTFIYADI LIKE 'ZQ%'")
        ' One price type of each kind; with the row's tip 2 only 9802 may be listed, and that
        ' number is what the save must write.
        Vt.Yap("INSERT INTO STKFIYTIP (STKFTFIYNO, STKFTFIYADI, STKFTFIYACK, STKFTFIYTIPI) VALUES (9801, 'ZQ Alış', '', 1), (9802, 'ZQ Satış', '', 2)")
        Sil.Add("DELETE FROM STKFIYTIP WHERE STKFTFIYADI LIKE 'ZQ%'")
        Vt.Yap("DELETE FROM MUHSINIFGRUP WHERE MUHSGKOD LIKE 'ZQ%'")
        Vt.Yap("INSERT INTO MUHSINIFGRUP (MUHSGKOD, MUHSGADI1, MUHSGADI2) VALUES ('ZQG9', 'Deneme Grup', '')")
        Sil.Add("DELETE FROM MUHSINIFGRUP WHERE MUHSGKOD LIKE 'ZQ%'")
        Dim f = Oturum.Ac("FrmTanimFisTip_Stok")
        Dim v = Uye(Of GridView)(f, "GridView1")
        Dim i = Satir(v, "STKGENFTNO", 9907)
        Ekran.HucreDugmesi(v, i, "STKFTFIYTIP")
        Dim lst = Ekran.FormBekle(Of AllaRex.FrmListStkFiyatTip)()
        Dim lv = Uye(Of GridView)(lst, "GridView1")
        Assert.Equal({"ZQ Satış"}, Ekran.Al(Function() Enumerable.Range(0, lv.DataRowCount).Select(Function(k) CStr(lv.GetRowCellValue(k, "STKFTFIYADI"))).Where(Function(x) x.StartsWith("ZQ")).ToArray()))
        Ekran.Yap(Sub() lv.FocusedRowHandle = Enumerable.Range(0, lv.DataRowCount).First(Function(k) CStr(lv.GetRowCellValue(k, "STKFTFIYADI")) = "ZQ Satış"))
        Ekran.CiftTikla(Uye(Of Control)(lst, "GridControl1"))
        Ekran.HucreDugmesi(v, i, "STKFTMUHGRUP")
        ' The group list is taken as whichever modal form opens, searched for ZQG9 and picked by
        ' double-click.
        Dim grp = Ekran.ModalBekle()
        Ekran.Yaz(Uye(Of Control)(grp, "txtAra"), "ZQG9")
        Ekran.CiftTikla(Uye(Of Control)(grp, "GridControl1"))
        Kaydet(f)
        Assert.Equal("9802|ZQG9", String.Join("|", Vt.Tablo("SELECT STKFTFIYTIP, STKFTMUHGRUP FROM STKFISTIP WHERE STKFTNO=9907").Rows(0).ItemArray))
    End Sub

    ' Job (Banka): the accounting and cash voucher-type columns take the picked types and the save writes them.
    <Fact>
    Public Sub BankaMuhasebeVeKasaFisTipiSecilir()
        ' Only BANFISTIP is snapshotted; the MUH and KAS masters just feed the two pickers.
        GenelTip("BAN", "BANFISTIP", 9902, "ZQB1")
        GenelTip("MUH", Nothing, 9903, "ZQM1")
        GenelTip("KAS", Nothing, 9904, "ZQK1")
        Dim f = Oturum.Ac("FrmTanimFisTip_Banka")
        Dim v = Uye(Of GridView)(f, "GridView11")
        Dim i = Satir(v, "BANGENFTNO", 9902)
        ' Each pair is a column and the code to search for in the list its button opens; Enter
        ' writes the found type's number into that column.
        For Each p In {({"BANFTMUHFTNO", "ZQM1"}), ({"BANFTKASFTNO", "ZQK1"})}
            Ekran.HucreDugmesi(v, i, p(0))
            Dim lst = Ekran.ModalBekle()
            Ekran.Yaz(Uye(Of Control)(lst, "txtAra"), p(1))
            Ekran.Tus(Uye(Of Control)(lst, "GridControl1"), Keys.Enter)
        Next
        Kaydet(f)
        ' 9903 and 9904 are the master numbers given to ZQM1 and ZQK1.
        Assert.Equal("9903|9904", String.Join("|", Vt.Tablo("SELECT BANFTMUHFTNO, BANFTKASFTNO FROM BANFISTIP WHERE BANFTNO=9902").Rows(0).ItemArray))
    End Sub

    ' Job (each module's cell picker): a linked voucher-type column (or the number series of Muhasebe) takes the picked
    ' row from its list and the save writes it.
    <Theory>
    <InlineData("SatinAlma", "SAT", "SATFISTIP", "GridView13", "SATFTIRSFTNO", "IRS")>
    <InlineData("Cari", "CAR", "CARFISTIP", "GridView2", "CARFTMUHFTNO", "MUH")>
    <InlineData("Fatura", "FAT", "FATFISTIP", "GridView3", "FATFTCARFTNO", "CAR")>
    <InlineData("Muhasebe", "MUH", "MUHFISTIP", "GridView4", "MUHFTEVRAKNO", "EVR")>
    <InlineData("CekSenet", "CSN", "CSNFISTIP", "GridView5", "CSNFTBANFT", "BAN")>
    <InlineData("Irsaliye", "IRS", "IRSFISTIP", "GridView6", "IRSFTFATFTNO", "FAT")>
    <InlineData("Uretim", "URT", "TURTFISTIP", "GridView7", "URTFTMUHFTNO", "MUH")>
    <InlineData("Siparis", "SIP", "SIPFISTIP", "GridView9", "SIPFTIRSFTNO", "IRS")>
    <InlineData("Kasa", "KAS", "KASFISTIP", "GridView10", "KASFTCARFTNO", "CAR")>
    Public Sub BagliFisTipiSecilir(modul As String, onEk As String, sirketTablo As String, gorunum As String, kolon As String, liste As String)
        ' Each case makes master type 9905 in the module under test and 9906 with code ZQI1 in the
        ' linked module, so the saved cell must read 9906.
        GenelTip(onEk, sirketTablo, 9905, "ZQT1")
        ' Muhasebe's column takes a number series, so a module-4 EVRAKNO row with sequence 9906
        ' and prefix ZQI1 plays the linked type.
        If liste = "EVR" Then
            Vt.Yap("DELETE FROM EVRAKNO WHERE EVRONTAKI LIKE 'ZQ%'")
            Vt.Yap("INSERT INTO EVRAKNO (EVRNOMODUL, EVRACIKLAMA, EVRONTAKI, EVRNO, EVRHANEBOY, EVRSIRANO) VALUES (4, 'Deneme Seri', 'ZQI1', 1, 6, 9906)")
            Sil.Add("DELETE FROM EVRAKNO WHERE EVRONTAKI LIKE 'ZQ%'")
        Else
            GenelTip(liste, Nothing, 9906, "ZQI1")
        End If
        Dim f = Oturum.Ac("FrmTanimFisTip_" & modul)
        Dim v = Uye(Of GridView)(f, gorunum)
        ' The master number column follows the prefix, e.g. SATGENFTNO for SatinAlma.
        Dim i = Satir(v, onEk & "GENFTNO", 9905)
        Ekran.HucreDugmesi(v, i, kolon)
        Dim lst = Ekran.ModalBekle()
        Assert.NotNull(lst)
        Ekran.Yaz(Uye(Of Control)(lst, "txtAra"), "ZQI1")
        Ekran.Tus(Uye(Of Control)(lst, "GridControl1"), Keys.Enter)
        Kaydet(f)
        ' The company table's key column is the prefix plus FTNO, e.g. CARFTNO in CARFISTIP for
        ' Cari.
        Assert.Equal(9906, CInt(Vt.Deger("SELECT " & kolon & " FROM " & sirketTablo & " WHERE " & onEk & "FTNO=9905")))
    End Sub
End Class

''' <summary>The other modules' grids of FrmTanimFisTip (each its own query and save): the master types load and the save writes them.</summary>
Public Class TanimFisTipModulTests
    Inherits EkranTesti

    ''' <summary>
    ''' Each case sets both before changing data; while Yedek is Nothing, Temizle has nothing to
    ''' restore and returns at once.
    ''' </summary>
    Private Yedek As DataTable, Tablo As String

    Protected Overrides Sub Temizle()
        If Yedek Is Nothing Then Return
        Vt.Yap("DELETE FROM " & Tablo)
        Dim kolonlar = Yedek.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
        For Each r As DataRow In Yedek.Rows
            Vt.Yap("INSERT INTO " & Tablo & " (" & String.Join(",", kolonlar) & ") VALUES (" &
                   String.Join(",", kolonlar.Select(Function(c, i) "@p" & i)) & ")", kolonlar.Select(Function(c) r(c)).ToArray())
        Next
    End Sub

    ''' <summary>
    ''' The last value is the module number the save is expected to write into the row, e.g. 17 for
    ''' Siparis and 38 for Kasa.
    ''' </summary>
    <Theory>
    <InlineData("Cari", "CAR", "CARFISTIP", "GridView2", 2)>
    <InlineData("Fatura", "FAT", "FATFISTIP", "GridView3", 3)>
    <InlineData("Muhasebe", "MUH", "MUHFISTIP", "GridView4", 4)>
    <InlineData("CekSenet", "CSN", "CSNFISTIP", "GridView5", 5)>
    <InlineData("Irsaliye", "IRS", "IRSFISTIP", "GridView6", 6)>
    <InlineData("Uretim", "URT", "TURTFISTIP", "GridView7", 7)>
    <InlineData("Siparis", "SIP", "SIPFISTIP", "GridView9", 17)>
    <InlineData("Kasa", "KAS", "KASFISTIP", "GridView10", 38)>
    Public Sub ModulunTipleriYuklenirVeKaydedilir(modul As String, onEk As String, tablo As String, gorunum As String, no As Integer)
        Me.Tablo = tablo
        ' The snapshot is taken before the master row is added or anything is saved.
        Yedek = Vt.Tablo("SELECT * FROM " & tablo)
        Dim genel = If(onEk = "URT", "TURTGENFISTIP", onEk & "GENFISTIP")
        ' The master row is inserted without a type column in every case here, and the Finally
        ' removes it even when an assertion fails.
        Vt.Yap("DELETE FROM ERPMASTER.." & genel & " WHERE " & onEk & "GENFTNO=9911")
        Vt.Yap("INSERT INTO ERPMASTER.." & genel & " (" & onEk & "GENFTNO, " & onEk & "GENFTKOD, " & onEk & "GENFTACIKLAMA) VALUES (9911, 'ZQG', 'Deneme')")
        Try
            Dim f = Oturum.Ac("FrmTanimFisTip_" & modul)
            Dim v = Uye(Of GridView)(f, gorunum)
            ' Compared as text so 9911 matches whatever type the grid column holds.
            Dim i = Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).First(Function(k) Convert.ToString(v.GetRowCellValue(k, onEk & "GENFTNO")) = "9911"))
            Ekran.Yap(Sub() v.SetRowCellValue(i, onEk & "FTEVRAKNO", 77))
            Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
            Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
            Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
            ' Expected row is module number, code ZQG and series 77, e.g. 2|ZQG|77 for Cari.
            Assert.Equal("" & no & "|ZQG|77", String.Join("|", Vt.Tablo("SELECT " & onEk & "FTMODUL, " & onEk & "FTKOD, " & onEk & "FTEVRAKNO FROM " & tablo & " WHERE " & onEk & "FTNO=9911").Rows(0).ItemArray))
        Finally
            Vt.Yap("DELETE FROM ERPMASTER.." & genel & " WHERE " & onEk & "GENFTNO=9911")
        End Try
    End Sub

    ' Opening a module's screen puts the focus on that module's grid.
    <Theory>
    <InlineData("Siparis", "GridControl9")>
    <InlineData("Stok", "GridControl1")>
    Public Sub ModulunGridiOdaklanir(modul As String, grid As String)
        Dim f = Oturum.Ac("FrmTanimFisTip_" & modul)
        Dim g = Uye(Of Control)(f, grid)
        ' ContainsFocus is also true when a child control of the grid holds the focus, such as its
        ' active cell editor.
        Assert.True(Ekran.Al(Function() g.ContainsFocus))
    End Sub
End Class
