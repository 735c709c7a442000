Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimGenelFisTip, the master catalogue of one module's voucher types, opened from the main menu per module.</summary>
Public Class TanimGenelFisTipTests
    Inherits EkranTesti

    ''' <summary>
    ''' Fully qualified name of the table that Temizle restores. ModulTipiKaydedilir reassigns it
    ''' for each module, so the restore always acts on the table that test changed.
    ''' </summary>
    Private Tablo As String = "ERPMASTER..STKGENFISTIP"
    ''' <summary>
    ''' Snapshot of every row of the table, taken when the test instance is built and before any
    ''' test body deletes or inserts. Temizle writes these rows back, so ZQ rows that existed before
    ''' the test return and rows the test added disappear.
    ''' </summary>
    Private Yedek As DataTable = Vt.Tablo("SELECT * FROM " & Tablo)

    ' The catalogue as it was before the test comes back (the save rewrites the whole table).
    Protected Overrides Sub Temizle()
        ' Empties the whole table before reinserting. The screen's save rewrites the table, so
        ' deleting only the ZQ rows would not bring back what the save replaced.
        Vt.Yap("DELETE FROM " & Tablo)
        ' Column names come from the snapshot itself, so the INSERT lists exactly the columns that
        ' SELECT * returned, in the same order.
        Dim kolonlar = Yedek.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
        For Each r As DataRow In Yedek.Rows
            ' Builds numbered placeholders by position and passes the row's values in the same
            ' column order. For three columns A, B, C this gives "(A,B,C) VALUES (@p0,@p1,@p2)".
            Vt.Yap("INSERT INTO " & Tablo & " (" & String.Join(",", kolonlar) & ") VALUES (" &
                   String.Join(",", kolonlar.Select(Function(c, i) "@p" & i)) & ")", kolonlar.Select(Function(c) r(c)).ToArray())
        Next
    End Sub

    ''' <summary>
    ''' Returns only the ZQ test rows as one comparable string. Rows are ordered by number and
    ''' joined with ";", and fields are joined with "|". A Boolean is written as 1 or 0, so a row
    ''' 9921, ZQG1, Giriş, 1, False reads "9921|ZQG1|Giriş|1|0".
    ''' </summary>
    Private Function Tipler() As String
        Return String.Join(";", Vt.Tablo("SELECT STKGENFTNO, STKGENFTKOD, STKGENFTACIKLAMA, STKGENFTTIP, STKGENFTIADE FROM ERPMASTER..STKGENFISTIP WHERE STKGENFTKOD LIKE 'ZQ%' ORDER BY STKGENFTNO").Rows.Cast(Of DataRow).
                           Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) Convert.ToString(If(TypeOf x Is Boolean, If(x, 1, 0), x))))))
    End Function

    ' Job (Stok): the catalogue is listed; a type edited in place and one typed into the new row are saved, a reopen
    ' lists them; No to the save question writes nothing.
    <Fact>
    Public Sub StokTipleriDuzenlenirVeKaydedilir()
        ' Clears leftover ZQ rows so Tipler sees only what this test inserts and saves.
        Vt.Yap("DELETE FROM ERPMASTER..STKGENFISTIP WHERE STKGENFTKOD LIKE 'ZQ%'")
        ' The row to be edited in place. STKGENFTIADE is not given here, and the check after the
        ' refused save expects it to read 0.
        Vt.Yap("INSERT INTO ERPMASTER..STKGENFISTIP (STKGENFTNO, STKGENFTKOD, STKGENFTACIKLAMA, STKGENFTTIP) VALUES (9921, 'ZQG1', 'Giriş', 1)")
        Dim f = Oturum.Ac("FrmTanimGenelFisTip_Stok")
        Assert.Equal("Stok Fiş Tip Tanımları", Ekran.Al(Function() f.Text))
        Dim v = Uye(Of GridView)(f, "GridView1")
        ' Finds the grid row by number, comparing as text so the cell's value type does not
        ' matter. First throws, and the test fails, if the row is not listed.
        Dim i = Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).First(Function(k) Convert.ToString(v.GetRowCellValue(k, "STKGENFTNO")) = "9921"))
        Ekran.Yap(Sub()
                      v.SetRowCellValue(i, "STKGENFTACIKLAMA", "Giriş Fişi")
                      v.SetRowCellValue(i, "STKGENFTIADE", True)
                      ' The new-item row is focused before its cells are set, so the grid takes
                      ' them as a row being typed in.
                      v.FocusedRowHandle = GridControl.NewItemRowHandle
                      v.SetRowCellValue(GridControl.NewItemRowHandle, "STKGENFTNO", 9922)
                      v.SetRowCellValue(GridControl.NewItemRowHandle, "STKGENFTKOD", "ZQG2")
                      v.SetRowCellValue(GridControl.NewItemRowHandle, "STKGENFTACIKLAMA", "Çıkış")
                      v.SetRowCellValue(GridControl.NewItemRowHandle, "STKGENFTTIP", 2)
                  End Sub)
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        ' No to the save question. The next check shows the table still holds the original row
        ' unchanged.
        Ekran.Cevapla("No")
        Assert.Equal("9921|ZQG1|Giriş|1|0", Tipler())
        ' The grid edits are still pending, so the second click saves them.
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        ' Expects the edited description with IADE True shown as 1, and the new row with type 2
        ' and IADE 0.
        Assert.Equal("9921|ZQG1|Giriş Fişi|1|1;9922|ZQG2|Çıkış|2|0", Tipler())
        Ekran.HepsiniKapat()
        ' Closing every form and reopening proves the new row is read back from the table.
        f = Oturum.Ac("FrmTanimGenelFisTip_Stok")
        v = Uye(Of GridView)(f, "GridView1")
        Assert.Contains("ZQG2", Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).Select(Function(k) Convert.ToString(v.GetRowCellValue(k, "STKGENFTKOD"))).ToList()))
    End Sub

    ' The other modules (each its own query, grid and table): a type edited in place is saved.
    <Theory>
    <InlineData("Cari", "CAR", "GridView2")>
    <InlineData("Fatura", "FAT", "GridView3")>
    <InlineData("Muhasebe", "MUH", "GridView4")>
    <InlineData("CekSenet", "CSN", "GridView5")>
    <InlineData("Irsaliye", "IRS", "GridView6")>
    <InlineData("Uretim", "URT", "GridView7")>
    <InlineData("Siparis", "SIP", "GridView9")>
    <InlineData("Kasa", "KAS", "GridView10")>
    <InlineData("Banka", "BAN", "GridView11")>
    <InlineData("SatinAlma", "SAT", "GridView13")>
    Public Sub ModulTipiKaydedilir(modul As String, onEk As String, gorunum As String)
        ' The Uretim module's table is TURTGENFISTIP. Every other module uses its prefix, e.g. CAR
        ' gives ERPMASTER..CARGENFISTIP. Column names always use the bare prefix, e.g. URTGENFTNO.
        Tablo = "ERPMASTER.." & If(onEk = "URT", "TURTGENFISTIP", onEk & "GENFISTIP")
        ' Replaces the Stok snapshot with this module's table, so Temizle restores the right
        ' table.
        Yedek = Vt.Tablo("SELECT * FROM " & Tablo)
        Vt.Yap("DELETE FROM " & Tablo & " WHERE " & onEk & "GENFTKOD LIKE 'ZQ%'")
        Vt.Yap("INSERT INTO " & Tablo & " (" & onEk & "GENFTNO, " & onEk & "GENFTKOD, " & onEk & "GENFTACIKLAMA) VALUES (9931, 'ZQG3', 'Eski')")
        Dim f = Oturum.Ac("FrmTanimGenelFisTip_" & modul)
        Dim v = Uye(Of GridView)(f, gorunum)
        Dim i = Ekran.Al(Function() Enumerable.Range(0, v.DataRowCount).First(Function(k) Convert.ToString(v.GetRowCellValue(k, onEk & "GENFTNO")) = "9931"))
        Ekran.Yap(Sub() v.SetRowCellValue(i, onEk & "GENFTACIKLAMA", "Yeni"))
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        ' Reads the row back by its number.
        Assert.Equal("Yeni", Vt.Deger("SELECT " & onEk & "GENFTACIKLAMA FROM " & Tablo & " WHERE " & onEk & "GENFTNO=9931"))
    End Sub

    ' Opening a module's screen puts the focus on that module's grid.
    <Theory>
    <InlineData("Stok", "GridControl1")>
    <InlineData("Kasa", "GridControl10")>
    Public Sub ModulunGridiOdaklanir(modul As String, grid As String)
        Dim f = Oturum.Ac("FrmTanimGenelFisTip_" & modul)
        Dim g = Uye(Of Control)(f, grid)
        Assert.True(Ekran.Al(Function() g.ContainsFocus))
    End Sub
End Class
