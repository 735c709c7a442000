Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

''' <summary>
''' Edits one grid of old/new code pairs for the module passed to the constructor, then renames each
''' pair in the database inside a single transaction and writes a row to the master TKODLOG table
''' for each renamed pair. The grid columns come from TKODLOG's own schema.
''' </summary>
Public Class FrmTopluKodDegisiklik
    ''' <summary>
    ''' Chooses which pick-list form, lookup table and rename query every handler uses. The value is
    ''' fixed at construction.
    ''' </summary>
    Private Modul As Moduller
    ''' <summary>
    ''' Marks unsaved grid edits. It is set by any cell change and cleared only after a successful
    ''' commit. FormClosing and btnYeni read it to decide whether to ask before throwing the rows
    ''' away.
    ''' </summary>
    Private Bekle As Boolean = False
    ''' <summary>
    ''' A single connection shared by Yeni, btnKaydet and YanTopla. Each of them closes it if it is
    ''' open and reopens it before use, so none relies on state left by another.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Obredex.Editors.Messages
    Dim Con As New Obredex.Convert
    ''' <summary>
    ''' While True, CellValueChanged skips the YanTopla lookup. Code sets it around programmatic
    ''' writes of already-resolved ESKIKOD/ESKIAD values, so those writes do not trigger another
    ''' search.
    ''' </summary>
    Public YanBekle As Boolean = False

    ''' <summary>
    ''' Modul must be set before Yeni runs, because the title and every later handler read it.
    ''' </summary>
    Sub New(ByVal _Modul As Obredex.Enums.Moduller)
        InitializeComponent()
        Modul = _Modul
        Dim Vg As New Obredex.Views.Grid(GridViewTopluKodDegisimi)
        Vg.EditSettings()
        Vg.Indicator(50)
        ' The window title shows the enum member name of the module, for example "Toplu Kod
        ' Değişikliği - Cari ".
        Me.Text = "Toplu Kod Değişikliği - " & Modul.ToString() & " "
        ' Fills the grid with empty rows so the form opens ready for typing.
        Yeni()
    End Sub

    ''' <summary>
    ''' Resets the grid to an empty TKODLOG-shaped table with 21 blank rows. Any error here is
    ''' swallowed, which leaves the previous grid contents in place.
    ''' </summary>
    Sub Yeni()
        Try

            ' Closes any connection left open by an earlier handler, so that Open does not throw
            ' on an already-open connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutYes As New SqlCommand
            komutYes.Connection = Baglan
            ' The WHERE 1=0 condition returns no rows. The fill only brings over the TKODLOG
            ' column layout, so the grid gets ESKIKOD, ESKIAD, YENIKOD and the other log columns
            ' with matching types.
            komutYes.CommandText = "select * from " & Islemler.MasterName & "..TKODLOG WITH(NOLOCK) WHERE 1=0"
            Dim da As New SqlClient.SqlDataAdapter(komutYes)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            ' The loop runs from 0 to 20 inclusive, so it appends 21 blank rows, not 20.
            For i = 0 To 20
                GridViewTopluKodDegisimi.AddNewRow()
            Next
            ' Puts focus on the first blank row, so the pick button and paste start at the top.
            GridViewTopluKodDegisimi.FocusedRowHandle = 0
        Catch ex As Exception

        End Try
    End Sub

    'EskiKod
    Private Sub SecEskiKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SecEskiKod.ButtonClick
        ' Fills the focused row from the module's pick-list form. It uses only the first selected
        ' result. Both the code and the name are written, so ESKIAD does not need a lookup.
        Try
            If Modul = Moduller.Stok Then
                Dim frm As New ObredexStokForms.FrmListStk(True)
                If frm.ShowDialog() = DialogResult.OK Then
                    ' Suppresses the YanTopla search that the ESKIKOD write would otherwise start,
                    ' because the name is already known from the picked record.
                    YanBekle = True
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).StkKod)
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", frm.Result(0).StkCinsi1)
                    YanBekle = False
                End If
            ElseIf Modul = Moduller.Cari Then
                Dim frm As New ObredexCariForms.FrmListCarKart(True)
                If frm.ShowDialog() = DialogResult.OK Then
                    YanBekle = True
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).CarKod)
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", frm.Result(0).Unvan1)
                    YanBekle = False
                End If
            ElseIf Modul = Moduller.Hizmetler Then
                Dim frm As New FrmListHizmet(True)
                If frm.ShowDialog() = DialogResult.OK Then
                    YanBekle = True
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).HizKod)
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", frm.Result(0).HizAdi)
                    YanBekle = False
                End If
            ElseIf Modul = Moduller.BankaHesap Then
                Dim frm As New ObredexBankaForms.FrmListBankHesap(True)
                If frm.ShowDialog() = DialogResult.OK Then
                    YanBekle = True
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).BanKod)
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", frm.Result(0).BanAdi)
                    YanBekle = False
                End If
            ElseIf Modul = Moduller.Kasa Then
                Dim frm As New ObredexKasaForms.FrmListKasaKart(True)
                If frm.ShowDialog() = DialogResult.OK Then
                    YanBekle = True
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).KasKod)
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", frm.Result(0).KasAdi)
                    YanBekle = False
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirEkle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            ' Inserts a row at the focused position through the shared Obredex grid helper.
            Obredex.Views.Grid.ArayaSatir(GridViewTopluKodDegisimi)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' Negative handles mean no data row is focused (for example the new-item row), so
            ' nothing is deleted then.
            If GridViewTopluKodDegisimi.FocusedRowHandle >= 0 Then
                GridViewTopluKodDegisimi.DeleteRow(GridViewTopluKodDegisimi.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnOtomatikGenislik_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOtomatikGenislik.ItemClick
        Try
            GridViewTopluKodDegisimi.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSatirYukari_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirYukari.ItemClick
        Try
            Dim Vg As New Obredex.Views.Grid(GridViewTopluKodDegisimi)
            Vg.UpRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSatirAsagi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirAsagi.ItemClick
        Try
            Dim Vg As New Obredex.Views.Grid(GridViewTopluKodDegisimi)
            Vg.DownRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnKopyala_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKopyala.ItemClick
        Try
            Obredex.Views.Grid.CopyRow(GridViewTopluKodDegisimi)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pastes tab-separated clipboard text starting at the focused row. Column one goes to ESKIKOD
    ''' and the optional column two goes to YENIKOD.
    ''' </summary>
    Private Sub btnYapistir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYapistir.ItemClick
        Try
            Dim tblYapistir As New DataTable
            With tblYapistir.Columns
                .Add("ESKIKOD", GetType(String))
                .Add("YENIKOD", GetType(String))
            End With
            Try
                ' Line feeds are dropped and rows are split on carriage returns only, so both CRLF
                ' and bare-CR text split into lines. Runs of three tabs are removed before the
                ' columns are split.
                Dim Gelen As String = Clipboard.GetText.Replace(vbLf, "").Replace(vbTab & vbTab & vbTab, "")
                Dim Satirlar() As String = Gelen.Split(Chr(13))
                Dim Kolonlar() As String
                Dim Syc, Ssyc As Integer
                Dim Satir As String
                For Syc = 0 To Satirlar.Length - 1
                    Satir = Satirlar(Syc).Replace(vbLf, "")
                    ' Blank lines, such as the empty piece after a trailing newline, are skipped.
                    If Satir = "" Then
                        Continue For
                    End If
                    Kolonlar = Satir.Split(Chr(9))
                    ' A line with one cell becomes an old code with an empty new code. A line with
                    ' two cells fills both. Lines with three or more cells match no case and are
                    ' dropped silently.
                    Select Case Kolonlar.Length
                        Case 0
                        Case 1
                            tblYapistir.Rows.Add(Kolonlar(0), "")
                        Case 2
                            tblYapistir.Rows.Add(Kolonlar(0), Kolonlar(1))
                    End Select
                Next
                ' Captures the focused handle before AddNewRow changes focus. Writing then starts
                ' at the row that was focused when the user pasted.
                Ssyc = GridViewTopluKodDegisimi.FocusedRowHandle - 1
                For i = 0 To tblYapistir.Rows.Count - 1
                    ' Appends as many blank rows as were parsed, so the grid keeps enough rows
                    ' even though the writes start at the focused row, not at the end.
                    GridViewTopluKodDegisimi.AddNewRow()
                Next
                For i = 0 To tblYapistir.Rows.Count - 1
                    ' Writes go over consecutive handles from the original focus, overwriting
                    ' existing rows. Example: focus on row 3 and two clipboard lines gives two
                    ' appended rows, with values written into rows 3 and 4.
                    GridViewTopluKodDegisimi.FocusedRowHandle = (Ssyc + 1) + i
                    ' YanBekle is not set here, so each pasted ESKIKOD raises CellValueChanged and
                    ' runs YanTopla. That search can fill ESKIAD or open a pick-list dialog for
                    ' each line.
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", tblYapistir.Rows(i)(0).ToString.Trim)
                    GridViewTopluKodDegisimi.SetFocusedRowCellValue("YENIKOD", tblYapistir.Rows(i)(1).ToString.Trim)
                Next
            Catch ex As Exception
                ' A parsing or grid error disposes the staging table and reports the error. Rows
                ' already written stay in the grid.
                tblYapistir.Dispose()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDisardanAl_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisardanAl.ItemClick
        Try
            ' Passes the grid view and module to the import form, which is left to fill the rows
            ' itself.
            Dim Frmy As New FrmImports(GridViewTopluKodDegisimi, Modul)
            Frmy.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Exports the visible grid under the given list title. The Using block disposes the
            ' export form after it closes.
            Using Frmy As New FrmExport(GridViewTopluKodDegisimi, "Kod Değişim Listesi")
                Frmy.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKolonSecimi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKolonSecimi.ItemClick
        Try
            GridViewTopluKodDegisimi.ShowCustomization()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates every grid row and applies each rename plus its log insert in one transaction. It
    ''' commits only if every row passes, and any check that fails stops the whole save.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Moving focus off all rows ends any active cell edit, so the value being typed is
            ' included in the row reads below.
            GridViewTopluKodDegisimi.FocusedRowHandle = -1
            ' Clearing both filters makes DataRowCount and the row handles cover every row.
            ' Otherwise filtered-out pairs would be neither checked nor saved.
            GridViewTopluKodDegisimi.ClearColumnsFilter()
            GridViewTopluKodDegisimi.ClearFindFilter()
            ' Only an OK answer continues. Any other answer leaves the grid and the database
            ' untouched.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' All renames and log rows share this transaction, so a later failure also undoes the
            ' pairs applied earlier in the loop.
            Dim tran As SqlTransaction = Baglan.BeginTransaction()
            komut.Transaction = tran
            Try
                For i = 0 To GridViewTopluKodDegisimi.DataRowCount - 1
                    Dim OQuery As New Querys
                    Dim EskiKod As String = GridViewTopluKodDegisimi.GetRowCellValue(i, "ESKIKOD").ToString.Trim
                    Dim EskiAd As String = GridViewTopluKodDegisimi.GetRowCellValue(i, "ESKIAD").ToString.Trim
                    Dim YeniKod As String = GridViewTopluKodDegisimi.GetRowCellValue(i, "YENIKOD").ToString.Trim
                    ' Rows with neither code are padding and are skipped. A row with only one code
                    ' goes on to the checks below, which stop the save.
                    If EskiKod = "" And YeniKod = "" Then
                        Continue For
                    End If
                    Dim SayacEskiKod As Integer = 0 'Girilen Eski Kod Grid İçinde Tekrarlıyorsa
                    Dim SayacYeniKod As Integer = 0 'Girilen Yeni Kod Grid İçinde Tekrarlıyorsa
                    ' Compares row i against rows 0 to i, including itself, so a count of 2 means
                    ' the same code appears in an earlier row. Example: ESKIKOD values A, B, A
                    ' give counts 1, 1, 2 at i=2, and focus moves to row 2.
                    For Sayac = 0 To i
                        If EskiKod = GridViewTopluKodDegisimi.GetRowCellValue(Sayac, "ESKIKOD").ToString.Trim Then
                            SayacEskiKod += 1
                        End If
                        If YeniKod = GridViewTopluKodDegisimi.GetRowCellValue(Sayac, "YENIKOD").ToString.Trim Then
                            SayacYeniKod += 1
                        End If
                        ' Empty values also count as matches here. A row with only YENIKOD, placed
                        ' after any blank-ESKIKOD row, is reported as a repeated old code.
                        If SayacEskiKod > 1 Then
                            Msg.Mesaj("Girmiş Olduğunuz Eski Kod Tekrar Ediyor ...", True)
                            GridViewTopluKodDegisimi.FocusedRowHandle = Sayac
                            GridViewTopluKodDegisimi.FocusedColumn = GridViewTopluKodDegisimi.Columns("ESKIKOD")
                            Exit Sub
                        End If
                        If SayacYeniKod > 1 Then
                            Msg.Mesaj("Girmiş Olduğunuz Yeni Kod Tekrar Ediyor ...", True)
                            GridViewTopluKodDegisimi.FocusedRowHandle = Sayac
                            GridViewTopluKodDegisimi.FocusedColumn = GridViewTopluKodDegisimi.Columns("YENIKOD")
                            Exit Sub
                        End If
                    Next
                    ' Both codes are required once either one is filled. Focus goes to the missing
                    ' cell so the user can type straight into it.
                    If YeniKod <> "" And EskiKod = "" Then
                        Msg.Mesaj("Lütfen Eski " & Modul.ToString() & " Kodu Alanını Doldurunuz ...", True)
                        GridViewTopluKodDegisimi.FocusedRowHandle = i
                        GridViewTopluKodDegisimi.FocusedColumn = GridViewTopluKodDegisimi.Columns("ESKIKOD")
                        Exit Sub
                    ElseIf YeniKod = "" And EskiKod <> "" Then
                        Msg.Mesaj("Lütfen Yeni " & Modul.ToString() & " Kodu Alanını Doldurunuz ...", True)
                        GridViewTopluKodDegisimi.FocusedRowHandle = i
                        GridViewTopluKodDegisimi.FocusedColumn = GridViewTopluKodDegisimi.Columns("YENIKOD")
                        Exit Sub
                    End If
                    Dim Tablo As String = ""
                    Dim AlanKodu As String = ""
                    Dim Komut1 As String = ""
                    ' The table and key column are chosen for the existence checks below. Komut1
                    ' holds the module-specific rename SQL text built by Querys from the two
                    ' codes.
                    If Modul = Moduller.Cari Then
                        Tablo = "CARKART"
                        AlanKodu = "CARKOD"
                        Komut1 = OQuery.CariQuery(EskiKod, YeniKod).ToString()
                    ElseIf Modul = Moduller.Stok Then
                        Tablo = "STKKART"
                        AlanKodu = "STKKOD"
                        Komut1 = OQuery.StokQuery(EskiKod, YeniKod).ToString()
                    ElseIf Modul = Moduller.Hizmetler Then
                        Tablo = "HIZMET"
                        AlanKodu = "HIZKOD"
                        Komut1 = OQuery.HizmetQuery(EskiKod, YeniKod).ToString()
                    ElseIf Modul = Moduller.BankaHesap Then
                        Tablo = "BANKHESAP"
                        AlanKodu = "BANHESKOD"
                        Komut1 = OQuery.BankaQuery(EskiKod, YeniKod).ToString()
                    ElseIf Modul = Moduller.Kasa Then
                        Tablo = "KASAKART"
                        AlanKodu = "KASKOD"
                        Komut1 = OQuery.KasaQuery(EskiKod, YeniKod).ToString()
                    End If
                    komut.Parameters.Clear()
                    ' Counts records carrying the old code in the connection's current database.
                    ' The rename is attempted only if the count is nonzero.
                    komut.CommandText = "SELECT COUNT(*) " & AlanKodu & " FROM " & Tablo & " WITH(NOLOCK) WHERE " & AlanKodu & "=@Kod"
                    komut.Parameters.AddWithValue("@Kod", EskiKod)
                    Dim EskiKayitSayisi As Integer = CInt(komut.ExecuteScalar())
                    ' The order of checks is: the old code must exist, then the new code must not.
                    ' Only when both hold is the rename statement executed.
                    If EskiKayitSayisi <> 0 Then
                        komut.Parameters.Clear()
                        komut.CommandText = "SELECT COUNT(*) " & AlanKodu & " FROM " & Tablo & " WITH(NOLOCK) WHERE " & AlanKodu & "=@Kod"
                        komut.Parameters.AddWithValue("@Kod", YeniKod)
                        Dim YeniKayitSayisi As Integer = CInt(komut.ExecuteScalar())
                        ' A new code that already exists stops the save, because renaming to it
                        ' would create a second record with that code.
                        If YeniKayitSayisi = 0 Then
                            komut.Parameters.Clear()
                            ' Parameters are cleared because Komut1 is complete SQL text with the
                            ' codes already built in by Querys.
                            komut.CommandText = Komut1
                            komut.ExecuteNonQuery()
                        Else
                            Msg.Mesaj("Yeni " & Modul.ToString() & " Kodu " & Modul.ToString() & " Listesinde Bulunmaktadır. Lütfen Başka " & Modul.ToString() & " Kodu Deneyiniz ...", True)
                            GridViewTopluKodDegisimi.FocusedRowHandle = i
                            GridViewTopluKodDegisimi.FocusedColumn = GridViewTopluKodDegisimi.Columns("YENIKOD")
                            Exit Sub
                        End If
                    Else
                        Msg.Mesaj("Eski " & Modul.ToString() & " Kodu " & Modul.ToString() & " Listesinde Bulunmamaktadır. Lütfen Başka " & Modul.ToString() & " Kodu Deneyiniz ...", True)
                        GridViewTopluKodDegisimi.FocusedRowHandle = i
                        GridViewTopluKodDegisimi.FocusedColumn = GridViewTopluKodDegisimi.Columns("ESKIKOD")
                        Exit Sub
                    End If
                    komut.Parameters.Clear()
                    ' Logs each applied pair to the master database's TKODLOG with the editing
                    ' user and company. The log row is written inside the same transaction as the
                    ' rename.
                    komut.CommandText = "INSERT INTO " & Islemler.MasterName & "..TKODLOG (ESKIKOD,ESKIAD,YENIKOD,DUZENLEYEN,DUZENLEMETARIHI,SIRKETNAME,KODMODUL)
                                        VALUES(@EskiKod,@EskiAd,@YeniKod,@Duzenleyen,@DuzenlemeTarihi,@SirketName,@KodModul)"
                    komut.Parameters.AddWithValue("@EskiKod", EskiKod)
                    komut.Parameters.AddWithValue("@EskiAd", EskiAd)
                    komut.Parameters.AddWithValue("@YeniKod", YeniKod)
                    komut.Parameters.AddWithValue("@Duzenleyen", Islemler.KulKod.ToString.Trim)
                    ' The timestamp is stored as local time in yyyyMMdd HH:mm:ss text form, for
                    ' example 20240105 14:03:09.
                    komut.Parameters.AddWithValue("@DuzenlemeTarihi", Now.ToString("yyyyMMdd HH:mm:ss"))
                    komut.Parameters.AddWithValue("@SirketName", Islemler.SirketName)
                    ' The module is stored as its enum integer in text form, not as its name.
                    komut.Parameters.AddWithValue("@KodModul", CStr(CInt(Modul)))
                    komut.ExecuteNonQuery()
                Next
                ' The commit happens only after the loop has finished, so either every non-empty
                ' row is renamed and logged or none is.
                tran.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                ' Clears the unsaved-changes flag only after a successful commit, so closing the
                ' form afterwards does not ask again.
                Me.Bekle = False
            Catch ex As Exception
                Try
                    ' The rollback is wrapped in its own Try so that a failed rollback does not
                    ' hide the original error, which is reported next.
                    tran.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Catch ex2 As Exception
                End Try
                Msg.Hata(ex)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Finally
                ' A check that stops the save leaves the transaction open: closing rolls it back.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Asks before discarding only when there are unsaved edits. Yeni then replaces the
            ' grid with a fresh blank table.
            If Me.Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewTopluKodDegisimi_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewTopluKodDegisimi.CellValueChanged
        Try
            ' Marks the form dirty before the YanBekle check, so programmatic writes also count as
            ' unsaved edits.
            Me.Bekle = True
            If YanBekle = True Then Exit Sub
            ' Only edits to the old-code column start a lookup. Edits to YENIKOD or ESKIAD are
            ' stored as typed.
            If e.Column.FieldName.ToString = "ESKIKOD" Then
                YanTopla(e)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a typed old code against the module's table. An asterisk in the text acts as a
    ''' wildcard, and matching runs on code plus name combined. Exactly one match fills the code and
    ''' name. Zero or several matches open the pick list, preloaded with the text.
    ''' </summary>
    Sub YanTopla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            Dim dr As SqlDataReader = Nothing
            If Modul = Moduller.Cari Then
                ' Each asterisk becomes a SQL wildcard and the text is also wrapped in wildcards.
                ' Example: "12*AB" searches LIKE '%12%AB%' over the concatenated code and name.
                komut.Parameters.AddWithValue("@Ara", Replace(e.Value.ToString.Trim, "*", "%"))
                ' These lookups use the company database named by Islemler.SirketName, while
                ' btnKaydet's existence checks use the connection's current database.
                komut.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD + CARUNVAN LIKE '%' + @Ara + '%'"
                Dim SayiCek As Integer = CInt(komut.ExecuteScalar())
                ' Only a unique match is filled in automatically. The top 1 read returns that same
                ' single record.
                If SayiCek = 1 Then
                    komut.CommandText = "select top 1 CARKOD,CARUNVAN from " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD + CARUNVAN LIKE '%' + @Ara + '%'"
                    dr = komut.ExecuteReader
                    If dr.Read = True Then
                        Dim CarKod As String = dr("CARKOD").ToString.Trim
                        Dim CarUnvan As String = dr("CARUNVAN").ToString.Trim
                        ' Wraps the writes so that replacing the typed text with the full code
                        ' does not start another lookup.
                        YanBekle = True
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", CarKod)
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", CarUnvan)
                        YanBekle = False
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                Else
                    ' The cell is cleared rather than searched, so the name is blanked to match.
                    If GridViewTopluKodDegisimi.GetFocusedRowCellValue("ESKIKOD").ToString = "" Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", "")
                        Exit Sub
                    End If
                    Dim frm As New ObredexCariForms.FrmListCarKart(True)
                    frm.txtAra.Text = e.Value.ToString.Trim
                    If frm.ShowDialog() = DialogResult.OK Then
                        ' This write happens without YanBekle, so it raises CellValueChanged
                        ' again. The chosen code then re-enters YanTopla, and if it matches one
                        ' record, ESKIAD is filled there.
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).CarKod)
                    End If
                End If
            ElseIf Modul = Moduller.Stok Then
                ' Same lookup flow as the Cari branch, run against STKKART on stock code plus
                ' description.
                komut.Parameters.AddWithValue("@Ara", Replace(e.Value.ToString.Trim, "*", "%"))
                komut.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + STKCINSI LIKE '%' + @Ara + '%'"
                Dim SayiCek As Integer = CInt(komut.ExecuteScalar())
                If SayiCek = 1 Then
                    komut.CommandText = "select top 1 STKKOD,STKCINSI from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + STKCINSI LIKE '%' + @Ara + '%'"
                    dr = komut.ExecuteReader
                    If dr.Read = True Then
                        Dim StkKod As String = dr("STKKOD").ToString.Trim
                        Dim StkUnvan As String = dr("STKCINSI").ToString.Trim
                        YanBekle = True
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", StkKod)
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", StkUnvan)
                        YanBekle = False
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                Else
                    If GridViewTopluKodDegisimi.GetFocusedRowCellValue("ESKIKOD").ToString = "" Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", "")
                        Exit Sub
                    End If
                    Dim frm As New ObredexStokForms.FrmListStk(True)
                    frm.txtAra.Text = e.Value.ToString.Trim
                    If frm.ShowDialog() = DialogResult.OK Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).StkKod)
                    End If
                End If
            ElseIf Modul = Moduller.Hizmetler Then
                ' Same lookup flow, run against HIZMET on service code plus name. The search box
                ' on this pick-list form is named txtara.
                komut.Parameters.AddWithValue("@Ara", Replace(e.Value.ToString.Trim, "*", "%"))
                komut.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD + HIZADI LIKE '%' + @Ara + '%'"
                Dim SayiCek As Integer = CInt(komut.ExecuteScalar())
                If SayiCek = 1 Then
                    komut.CommandText = "select top 1 HIZKOD,HIZADI from " & Islemler.SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD + HIZADI LIKE '%' + @Ara + '%'"
                    dr = komut.ExecuteReader
                    If dr.Read = True Then
                        Dim StkKod As String = dr("HIZKOD").ToString.Trim
                        Dim StkUnvan As String = dr("HIZADI").ToString.Trim
                        YanBekle = True
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", StkKod)
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", StkUnvan)
                        YanBekle = False
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                Else
                    If GridViewTopluKodDegisimi.GetFocusedRowCellValue("ESKIKOD").ToString = "" Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", "")
                        Exit Sub
                    End If
                    Dim frm As New FrmListHizmet(True)
                    frm.txtara.Text = e.Value.ToString.Trim
                    If frm.ShowDialog() = DialogResult.OK Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).HizKod)
                    End If
                End If
            ElseIf Modul = Moduller.BankaHesap Then
                ' Same lookup flow, run against BANKHESAP on account code plus name.
                komut.Parameters.AddWithValue("@Ara", Replace(e.Value.ToString.Trim, "*", "%"))
                komut.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + BANHESADI LIKE '%' + @Ara + '%'"
                Dim SayiCek As Integer = CInt(komut.ExecuteScalar())
                If SayiCek = 1 Then
                    komut.CommandText = "select top 1 BANHESKOD,BANHESADI from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + BANHESADI LIKE '%' + @Ara + '%'"
                    dr = komut.ExecuteReader
                    If dr.Read = True Then
                        Dim BanKod As String = dr("BANHESKOD").ToString.Trim
                        Dim BanAdi As String = dr("BANHESADI").ToString.Trim
                        YanBekle = True
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", BanKod)
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", BanAdi)
                        YanBekle = False
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                Else
                    If GridViewTopluKodDegisimi.GetFocusedRowCellValue("ESKIKOD").ToString = "" Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", "")
                        Exit Sub
                    End If
                    Dim frm As New ObredexBankaForms.FrmListBankHesap(True)
                    frm.txtAra.Text = e.Value.ToString.Trim
                    If frm.ShowDialog() = DialogResult.OK Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).BanKod)
                    End If
                End If
            ElseIf Modul = Moduller.Kasa Then
                ' Same lookup flow, run against KASAKART on cash-box code plus name. The search
                ' box on this pick-list form is named txtarama.
                komut.Parameters.AddWithValue("@Ara", Replace(e.Value.ToString.Trim, "*", "%"))
                komut.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD + KASADI LIKE '%' + @Ara + '%'"
                Dim SayiCek As Integer = CInt(komut.ExecuteScalar())
                If SayiCek = 1 Then
                    komut.CommandText = "select top 1 KASKOD,KASADI from " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD + KASADI LIKE '%' + @Ara + '%'"
                    dr = komut.ExecuteReader
                    If dr.Read = True Then
                        Dim BanKod As String = dr("KASKOD").ToString.Trim
                        Dim BanAdi As String = dr("KASADI").ToString.Trim
                        YanBekle = True
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", BanKod)
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", BanAdi)
                        YanBekle = False
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Else
                        dr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If
                Else
                    If GridViewTopluKodDegisimi.GetFocusedRowCellValue("ESKIKOD").ToString = "" Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIAD", "")
                        Exit Sub
                    End If
                    Dim frm As New ObredexKasaForms.FrmListKasaKart(True)
                    frm.txtarama.Text = e.Value.ToString.Trim
                    If frm.ShowDialog() = DialogResult.OK Then
                        GridViewTopluKodDegisimi.SetFocusedRowCellValue("ESKIKOD", frm.Result(0).KasKod)
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when Bekle shows unsaved edits. An OK answer closes the form and
    ''' discards them, and any other answer keeps the form open.
    ''' </summary>
    Private Sub FrmTopluKodDegisiklik_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
