Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTopluKodDegisiklik: bulk code change through Querys' scripts, its checks, and its import.</summary>
Public Class TopluKodTests
    Inherits EkranTesti

    ''' <summary>
    ''' Runs the cleanup before seeding, so rows left by an earlier run cannot clash with the three
    ''' stock cards inserted here.
    ''' </summary>
    Public Sub New()
        Temizle()
        Vt.Yap("INSERT INTO STKKART(STKKOD,STKCINSI) VALUES('ZQSTK1','ZQ Vida'),('ZQSTK2','ZQ Somun'),('ZQSTK3','ZQ Pul')")
        ' Only ZQSTK1 gets a price row. The rename test later expects that row under the new code,
        ' which shows that STKFIYAT follows the card.
        Vt.Yap("INSERT INTO STKFIYAT(STKFIYSTKKOD,STKFIYNO,STKFIYTUTAR) VALUES('ZQSTK1','1',5)")
    End Sub

    ''' <summary>
    ''' Deletes by prefix. ZQSTK% covers the seeded stocks and every new code the tests save
    ''' (ZQSTK7, ZQSTK8, ZQSTK9). The log delete also takes ZQW4 rows, because the module theories'
    ''' Finally blocks clear only their card table, not the log.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM STKKART WHERE STKKOD LIKE 'ZQSTK%'")
        Vt.Yap("DELETE FROM STKFIYAT WHERE STKFIYSTKKOD LIKE 'ZQSTK%'")
        ' Vt connects to SIRKET01 by default, so the change log in the master database has to be
        ' named with its database prefix, ERPMASTER..TKODLOG.
        Vt.Yap("DELETE FROM ERPMASTER..TKODLOG WHERE ESKIKOD LIKE 'ZQSTK%' OR ESKIKOD LIKE 'ZQW4%'")
    End Sub

    ''' <summary>
    ''' Clicks save, checks the confirmation's wording and answers Yes, then closes the next message
    ''' with OK and returns its text. Callers can then assert either the success text or a check's
    ''' own failure message.
    ''' </summary>
    Private Shared Function Kaydet(f As Form) As String
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Return Ekran.Cevapla("OK")
    End Function

    <Fact>
    Public Sub StokKoduDegisirVeKayitlanir()
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' Typing an existing old code and leaving the row runs the screen's lookup, which fills
        ' ESKIAD with the card's name (ZQ Vida here) before any save.
        Ekran.HucreYazSatirdanCik(view, 0, "ESKIKOD", "ZQSTK1")
        Assert.Equal("ZQ Vida", Ekran.Al(Function() view.GetRowCellValue(0, "ESKIAD").ToString))
        Ekran.HucreYazSatirdanCik(view, 0, "YENIKOD", "ZQSTK9")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Kaydet(f))
        ' After the save, the card answers to ZQSTK9 with its name kept and no ZQSTK1 remains, so
        ' the code was renamed rather than copied.
        Assert.Equal("ZQ Vida", Vt.Deger("SELECT STKCINSI FROM STKKART WHERE STKKOD='ZQSTK9'"))
        Assert.Equal(0, Vt.Say("STKKART", "STKKOD='ZQSTK1'"))
        ' The price row, keyed by stock code, moved with the card: one row under ZQSTK9.
        Assert.Equal(1, Vt.Say("STKFIYAT", "STKFIYSTKKOD='ZQSTK9'"))
        ' The log columns are read in the order new code, editing user, company name, and
        ' ItemArray is joined with "|". The expected ZQSTK9|ADMIN|SIRKET01 ends with the same
        ' value as Vt.Sirket.
        Assert.Equal("ZQSTK9|ADMIN|SIRKET01", String.Join("|", Vt.Tablo("SELECT YENIKOD,DUZENLEYEN,SIRKETNAME FROM ERPMASTER..TKODLOG WHERE ESKIKOD='ZQSTK1'").Rows(0).ItemArray))
    End Sub

    ''' <summary>The other modules' scripts (Querys), each through its own screen.</summary>
    <Theory>
    <InlineData("Cari", "CARKART", "CARKOD", "CARUNVAN")>
    <InlineData("Hizmet", "HIZMET", "HIZKOD", "HIZADI")>
    <InlineData("Banka", "BANKHESAP", "BANHESKOD", "BANHESADI")>
    <InlineData("Kasa", "KASAKART", "KASKOD", "KASADI")>
    Public Sub ModulKoduDegisir(modul As String, tablo As String, kod As String, ad As String)
        ' Clears ZQW4 cards first, so the seeded code and the target code ZQW4M9 both start absent
        ' even after an interrupted run.
        Vt.Yap("DELETE FROM " & tablo & " WHERE " & kod & " LIKE 'ZQW4%'")
        ' Table and column names come from InlineData and are spliced into the SQL. Only the code
        ' and name columns are given values.
        Vt.Yap("INSERT INTO " & tablo & "(" & kod & "," & ad & ") VALUES('ZQW4M1','ZQ Modül Kartı')")
        ' The Finally removes the module card even when an assertion fails. The log rows are left
        ' for Temizle's ZQW4 delete.
        Try
            Dim f = Oturum.Ac("FrmTopluKodDegisiklik_" & modul)
            Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
            Ekran.HucreYazSatirdanCik(view, 0, "ESKIKOD", "ZQW4M1")
            Ekran.HucreYazSatirdanCik(view, 0, "YENIKOD", "ZQW4M9")
            Assert.Equal("Kayıt başarıyla kaydedildi.", Kaydet(f))
            ' The name reads back under the new code from the module's own table, so the screen's
            ' script for that module renamed the right table.
            Assert.Equal("ZQ Modül Kartı", Vt.Deger("SELECT " & ad & " FROM " & tablo & " WHERE " & kod & "='ZQW4M9'"))
            ' The log keeps the old name (ESKIAD) alongside the old and new code pair, for every
            ' module and not only stock.
            Assert.Equal("ZQ Modül Kartı", Vt.Deger("SELECT ESKIAD FROM ERPMASTER..TKODLOG WHERE ESKIKOD='ZQW4M1' AND YENIKOD='ZQW4M9'"))
        Finally
            Vt.Yap("DELETE FROM " & tablo & " WHERE " & kod & " LIKE 'ZQW4%'")
        End Try
    End Sub

    <Fact>
    Public Sub DisardanAlinanKodlarDegisir()
        ' Builds a sheet with the ESKIKOD and YENIKOD headers and two rows, ZQSTK2→ZQSTK8 and
        ' ZQSTK3→ZQSTK9. ZQSTK1 is left out on purpose.
        Dim dosya = Ekran.Xlsx({"ESKIKOD", "YENIKOD"}, {"ZQSTK2", "ZQSTK8"}, {"ZQSTK3", "ZQSTK9"})
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Ekran.Tikla(Uye(Of Object)(f, "btnDisardanAl"))
        ' The import screen opens over the bulk-change screen. It is driven in order: its first
        ' button, the file choice, then its second button.
        Dim imp = Ekran.FormBekle(Of AllaRex.FrmImports)()
        Ekran.Tikla(Uye(Of Object)(imp, "SimpleButton1"))
        Ekran.DosyaSec(dosya, imp)
        Ekran.Tikla(Uye(Of Object)(imp, "SimpleButton2"))
        ' The file is removed only after the import's last click, once nothing else needs the
        ' path.
        IO.File.Delete(dosya)
        ' the screen's own cell handler names each imported old code, as on a paste
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' Both imported old codes have names, read in the same call so row 0 and row 1 come from
        ' one state of the grid.
        Assert.Equal({"ZQ Somun", "ZQ Pul"}, Ekran.Al(Function() {view.GetRowCellValue(0, "ESKIAD").ToString, view.GetRowCellValue(1, "ESKIAD").ToString}))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Kaydet(f))
        ' Both codes from the file were renamed in one save.
        Assert.Equal(2, Vt.Say("STKKART", "STKKOD IN ('ZQSTK8','ZQSTK9')"))
        Assert.Equal("ZQ Somun", Vt.Deger("SELECT ESKIAD FROM ERPMASTER..TKODLOG WHERE ESKIKOD='ZQSTK2'"))
        ' ZQSTK1 was not in the file and stays untouched, so the import filled only the listed
        ' rows.
        Assert.Equal(1, Vt.Say("STKKART", "STKKOD='ZQSTK1'"))
    End Sub

    <Fact>
    Public Sub PanodanYapistirilanKodlarDegisir()
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        ' Three lines: two tab-separated old/new pairs, then ZQSTK2 alone. They become grid rows 0
        ' to 2 in that order.
        Ekran.Calistir(Sub() Clipboard.SetText("ZQSTK1" & vbTab & "ZQSTK7" & vbCrLf & "ZQSTK3" & vbTab & "ZQSTK9" & vbCrLf & "ZQSTK2" & vbCrLf))
        Ekran.Tikla(Uye(Of Object)(f, "btnYapistir"))
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' Row 1 holds ZQSTK3 from the second line, so its name is ZQ Pul.
        Assert.Equal("ZQ Pul", Ekran.Al(Function() view.GetRowCellValue(1, "ESKIAD").ToString))
        ' A line with only the old code leaves the new code empty, to be typed.
        Assert.Equal("", Ekran.Al(Function() view.GetRowCellValue(2, "YENIKOD").ToString))
        ' Fills the empty new code of the third row. Without it, the save would stop on the empty
        ' new-code check.
        Ekran.HucreYazSatirdanCik(view, 2, "YENIKOD", "ZQSTK8")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Kaydet(f))
        ' All three pairs applied: ZQSTK1→ZQSTK7, ZQSTK3→ZQSTK9, ZQSTK2→ZQSTK8.
        Assert.Equal(3, Vt.Say("STKKART", "STKKOD IN ('ZQSTK7','ZQSTK8','ZQSTK9')"))
    End Sub

    <Fact>
    Public Sub YeniDegisiklikleriSorupTemizler()
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' One typed old code is enough edit for New to ask before clearing.
        Ekran.HucreYazSatirdanCik(view, 0, "ESKIKOD", "ZQSTK1")
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?", Ekran.Cevapla("Yes"))
        ' After Yes, the typed code is gone.
        Assert.Equal("", Ekran.Al(Function() view.GetRowCellValue(0, "ESKIKOD").ToString))
        ' The grid is rebuilt with its 21 blank data rows rather than left with the edited row
        ' removed.
        Assert.Equal(21, Ekran.Al(Function() view.DataRowCount))
    End Sub

    ''' <summary>The old-code cell's button opens each module's list; the pick fills the code and the name.</summary>
    <Theory>
    <InlineData("Stok", "STKKART", "STKKOD", "STKCINSI")>
    <InlineData("Cari", "CARKART", "CARKOD", "CARUNVAN")>
    <InlineData("Banka", "BANKHESAP", "BANHESKOD", "BANHESADI")>
    <InlineData("Kasa", "KASAKART", "KASKOD", "KASADI")>
    <InlineData("Hizmet", "HIZMET", "HIZKOD", "HIZADI")>
    Public Sub EskiKodListedenSecilir(modul As String, tablo As String, kod As String, ad As String)
        ' Makes sure no ZQW4 card is left in this module's table before the one to be picked is
        ' inserted.
        Vt.Yap("DELETE FROM " & tablo & " WHERE " & kod & " LIKE 'ZQW4%'")
        Vt.Yap("INSERT INTO " & tablo & "(" & kod & "," & ad & ") VALUES('ZQW4P1','ZQ Seçilen')")
        Try
            Dim f = Oturum.Ac("FrmTopluKodDegisiklik_" & modul)
            Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
            ' Presses the old-code cell's button on row 0, which opens the module's list modally.
            Ekran.HucreDugmesi(view, 0, "ESKIKOD")
            ' The list is taken as the modal form that appears, with the bulk-change screen passed
            ' alongside the wait.
            Dim liste = Ekran.ModalBekle(10, {f})
            ' The list's first GridControl is the one the pick is made on.
            Dim grid = Ekran.TumKontroller(liste).OfType(Of DevExpress.XtraGrid.GridControl)().First()
            Ekran.Yap(Sub()
                          Dim v = CType(grid.MainView, GridView)
                          ' Focuses the row whose code column (named like the table's code column)
                          ' equals ZQW4P1. First throws when no row matches, so the test fails if
                          ' the seeded card is not listed.
                          v.FocusedRowHandle = Enumerable.Range(0, v.DataRowCount).First(Function(r) v.GetRowCellValue(r, kod).ToString = "ZQW4P1")
                      End Sub)
            ' A double-click on the list's grid confirms the focused row as the pick.
            Ekran.CiftTikla(grid)
            ' Both the code and the name came back into row 0 from the pick.
            Assert.Equal("ZQW4P1|ZQ Seçilen", Ekran.Al(Function() view.GetRowCellValue(0, "ESKIKOD").ToString & "|" & view.GetRowCellValue(0, "ESKIAD").ToString))
        Finally
            Vt.Yap("DELETE FROM " & tablo & " WHERE " & kod & " LIKE 'ZQW4%'")
        End Try
    End Sub

    ''' <summary>The grid tools: insert a row, move a row down and up, copy it to the clipboard, delete it.</summary>
    <Fact>
    Public Sub SatirAraclariSatirlariDuzenler()
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' Reads YENIKOD of rows 0 to 2 joined by commas. After the insert, an empty row 0 followed
        ' by A and B reads ",A,B".
        Dim Kodlar = Function() Ekran.Al(Function() String.Join(",", Enumerable.Range(0, 3).Select(Function(r) view.GetRowCellValue(r, "YENIKOD").ToString)))
        Ekran.Yap(Sub()
                      ' YanBekle is set True as the paste does, so the A and B written below are
                      ' not looked up as stock codes. It is left True for the rest of this test.
                      f.GetType().GetField("YanBekle").SetValue(f, True)
                      view.SetRowCellValue(0, "YENIKOD", "A") : view.SetRowCellValue(1, "YENIKOD", "B")
                      view.FocusedRowHandle = 0
                  End Sub)
        ' Inserts a blank row at the focused row 0, pushing A and B down to rows 1 and 2.
        Ekran.Tikla(Uye(Of Object)(f, "btnSatirEkle"))
        Assert.Equal(",A,B", Kodlar())
        Ekran.Yap(Sub() view.FocusedRowHandle = 1)
        ' Moves A from row 1 to row 2, giving ",B,A".
        Ekran.Tikla(Uye(Of Object)(f, "btnSatirAsagi"))
        Assert.Equal(",B,A", Kodlar())
        ' Up restores ",A,B" without refocusing, which holds only because the focus followed A to
        ' row 2.
        Ekran.Tikla(Uye(Of Object)(f, "btnSatirYukari"))
        Assert.Equal(",A,B", Kodlar())
        Ekran.Yap(Sub() view.FocusedRowHandle = 2)
        ' Row 2 now holds B, and copying that row puts text containing B on the clipboard.
        Ekran.Tikla(Uye(Of Object)(f, "btnKopyala"))
        Assert.Contains("B", Ekran.Al(Function() Clipboard.GetText()))
        ' Deleting row 2 pulls up the blank row behind it, so the third value reads empty: ",A,".
        Ekran.Tikla(Uye(Of Object)(f, "btnSatirSil"))
        Assert.Equal(",A,", Kodlar())
    End Sub

    ' Job: closing the screen with an edited grid asks first: No keeps it open, Yes closes it.
    <Fact>
    Public Sub DegisenEkranKapatilirkenSorar()
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' Typing one new code marks the grid as changed.
        Ekran.HucreYazSatirdanCik(view, 0, "YENIKOD", "ZQSTK9")
        Ekran.Kapat(f)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        ' After No, the form is still visible and not disposed.
        Assert.True(Ekran.Al(Function() f.Visible AndAlso Not f.IsDisposed))
        ' Closing again asks again, and Yes lets the close go through.
        Ekran.Kapat(f)
        Ekran.Cevapla("Yes")
        Assert.False(Ekran.Al(Function() f.Visible AndAlso Not f.IsDisposed))
    End Sub

    <Fact>
    Public Sub BirdenCokEslesenKodListedenSecilir()
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        Ekran.Calistir(Sub()
                           view.FocusedRowHandle = 0
                           view.FocusedColumn = view.Columns("ESKIKOD")
                           view.ShowEditor()
                       End Sub)
        ' "ZQSTK" is only a prefix that matches the three seeded stocks, so the typed code cannot
        ' be resolved to one card.
        Ekran.Yaz(Ekran.Al(Function() view.ActiveEditor), "ZQSTK")
        Ekran.Yap(Sub() view.PostEditor())
        ' Several matches open the stock list (FrmListStk) instead of filling the row.
        Dim liste = Ekran.FormBekle(Of ObredexStokForms.FrmListStk)()
        ' The list shows exactly the three ZQSTK cards seeded in the constructor.
        Assert.Equal(3, Ekran.Al(Function() Uye(Of GridView)(liste, "GridView1").DataRowCount))
        ' Row 1 of the list is ZQSTK2, as the assertion after the pick expects.
        Ekran.Yap(Sub() Uye(Of GridView)(liste, "GridView1").FocusedRowHandle = 1)
        Ekran.CiftTikla(Uye(Of Control)(liste, "GridControl1"))
        ' The pick replaces the typed prefix with the chosen code and fills its name.
        Assert.Equal("ZQSTK2|ZQ Somun", Ekran.Al(Function() view.GetRowCellValue(0, "ESKIKOD").ToString & "|" & view.GetRowCellValue(0, "ESKIAD").ToString))
    End Sub

    ''' <summary>Each check of the save stops it with its message and leaves the codes as they were.</summary>
    <Theory>
    <InlineData("ZQSTK1", "ZQSTK7", "ZQSTK1", "ZQSTK8", "Girmiş Olduğunuz Eski Kod Tekrar Ediyor ...")>
    <InlineData("ZQSTK1", "ZQSTK7", "ZQSTK2", "ZQSTK7", "Girmiş Olduğunuz Yeni Kod Tekrar Ediyor ...")>
    <InlineData("ZQSTK1", "", "", "", "Lütfen Yeni Stok Kodu Alanını Doldurunuz ...")>
    <InlineData("", "ZQSTK7", "", "", "Lütfen Eski Stok Kodu Alanını Doldurunuz ...")>
    <InlineData("ZQSTK1", "ZQSTK2", "", "", "Yeni Stok Kodu Stok Listesinde Bulunmaktadır. Lütfen Başka Stok Kodu Deneyiniz ...")>
    <InlineData("ZQSTK2", "ZQSTK7", "ZQYOK", "ZQSTK8", "Eski Stok Kodu Stok Listesinde Bulunmamaktadır. Lütfen Başka Stok Kodu Deneyiniz ...")>
    Public Sub HataliSatirKaydiDurdurur(eski1 As String, yeni1 As String, eski2 As String, yeni2 As String, mesaj As String)
        Dim f = Oturum.Ac("FrmTopluKodDegisiklik_Stok")
        Dim view = Uye(Of GridView)(f, "GridViewTopluKodDegisimi")
        ' set as the clipboard paste does: the typed code's lookup is not what is checked here
        Ekran.Yap(Sub()
                      f.GetType().GetField("YanBekle").SetValue(f, True)
                      view.SetRowCellValue(0, "ESKIKOD", eski1) : view.SetRowCellValue(0, "YENIKOD", yeni1)
                      view.SetRowCellValue(1, "ESKIKOD", eski2) : view.SetRowCellValue(1, "YENIKOD", yeni2)
                      f.GetType().GetField("YanBekle").SetValue(f, False)
                  End Sub)
        ' Each case stops on a different check. For example, the sixth case's row 1
        ' (ZQSTK2→ZQSTK7) is valid on its own, and only row 2's missing ZQYOK stops it.
        Assert.Equal(mesaj, Kaydet(f))
        ' All three cards keep their codes, even in cases where row 1 was valid by itself, so
        ' every row is checked before any rename.
        Assert.Equal(3, Vt.Say("STKKART", "STKKOD IN ('ZQSTK1','ZQSTK2','ZQSTK3')"))
        ' No log row was written for any ZQSTK code.
        Assert.Equal(0, Vt.Say("ERPMASTER..TKODLOG", "ESKIKOD LIKE 'ZQSTK%'"))
    End Sub
End Class
