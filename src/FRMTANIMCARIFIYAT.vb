' Maintains one price list, identified by the code in txtGrupKodu, as rows of the CARFIYAT table
' shown in GridViewCarFiyat. Load fills the grid, and BarButtonItem1 checks every row and then
' rewrites the whole list for that code inside one transaction. Typing into the card-code column
' runs YanTopla, which resolves the text to a code and hands it to KodGetir to write the code and
' name back into the row. YanBekle stops those writes from starting the lookup again, and Bekle
' records unsaved edits for the close and new prompts. The save, the lookups and the account list
' all share the connection Baglan and the command komut.
Imports ObredexCommon
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Text
''' <summary>
''' Either constructor works; the one that takes a group code limits the initial load to that code.
''' </summary>
Public Class FrmTanimCariFiyat
    ''' <summary>
    ''' GrupKodu is set here, before the form is shown, so the Load handler already sees it when it
    ''' builds its query.
    ''' </summary>
    Sub New(ByVal _GrupKodu As String)
        InitializeComponent()
        GrupKodu = _GrupKodu
    End Sub
    ''' <summary>
    ''' With this constructor GrupKodu stays "", so Load brings back every CARFIYAT row with no code
    ''' filter.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Shared by the load, save, lookup and leave handlers; each user closes the connection if it
    ''' is open and then reopens it, so no method relies on state left by another.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages
    Dim GrupKodu As String = ""
    ''' <summary>
    ''' Reused by several handlers; each one clears Parameters before adding its own, because old
    ''' parameters would otherwise stay on the shared command.
    ''' </summary>
    Dim komut As New SqlCommand
    ''' <summary>
    ''' YanBekle blocks re-entry from the form's own cell writes (KodGetir, clearing a code typed without a
    ''' card type). Bekle gates the save prompts on close and on new.
    ''' </summary>
    Dim YanBekle As Boolean = False
    ''' <summary>
    ''' Bekle is set by any grid cell change and cleared only by a successful save or by Yeni.
    ''' </summary>
    Dim Bekle As Boolean = False

#Region "Button Tiklamalar"
    ''' <summary>
    ''' Restores the saved grid layout, loads the rows and then pads the grid with blank rows so new
    ''' entries can be typed straight in.
    ''' </summary>
    Private Sub BaslikTanLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim Sav As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Sav.EventObject(GridViewCarFiyat, Me.Name)

            Dim ViwGrid As New Obredex.Views.Grid(GridViewCarFiyat)
            ViwGrid.VeriListeAyar(50)
            ' Besides all stored columns, the query returns CARFIYKDVFLAG cast to BIT and
            ' CARFIYSTKCINS, the name taken from the table that matches the row's card type (1
            ' stock, 2 stock group, 5 service). Any other type gives ''. Rows come back in
            ' CARFIYITEMNO order, which the save renumbers from 1.
            Dim gridSelectKomut As New SqlCommand("select *,CAST(CARFIYKDVFLAG AS BIT) AS CARFIYKDVFLAG,
case  CARFIYSTKTIP WHEN 1 THEN (SELECT TOP 1 STKCINSI FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=CARFIYSTKKOD)
WHEN 2 THEN (SELECT TOP 1 STKGRPADI FROM " & Islemler.SirketName & "..STKGRUP WHERE STKGRPKOD=CARFIYSTKKOD)
WHEN 5 THEN (SELECT TOP 1 HIZADI FROM " & Islemler.SirketName & "..HIZMET WHERE HIZKOD=CARFIYSTKKOD)
ELSE '' END AS CARFIYSTKCINS 
from " & Islemler.SirketName & "..CARFIYAT WITH(NOLOCK) WHERE 1=1 " & If(GrupKodu = "", "", "AND CARFIYKOD=@GrupKodu") & " ORDER BY CARFIYITEMNO ", Baglan)
            gridSelectKomut.Parameters.AddWithValue("@GrupKodu", GrupKodu)
            GridControl1.DataSource = Obredex.Data.DataFill.Datatable(gridSelectKomut)

            ' The loop runs from 0 to 50 inclusive, so it adds 51 blank rows. These cost nothing
            ' at save time, because a row with no type and no code is neither rejected nor
            ' written.
            For i As Integer = 0 To 50
                GridViewCarFiyat.AddNewRow()
            Next

            GridViewCarFiyat.FocusedRowHandle = 0
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closing goes through FormClosing, so unsaved edits still trigger the prompt there.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Saving has two passes over the same grid rows. The first checks every row and stops at the
    ''' first bad one, focusing it. The second runs only after the user confirms, and deletes then
    ''' re-inserts the list in one transaction.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GridViewCarFiyat.FocusedColumn = GridViewCarFiyat.Columns("CARFIYKODTIP")
            GridViewCarFiyat.FocusedRowHandle = -1
            Dim kod, ad, aciklama As String
            kod = txtGrupKodu.Text.Trim
            ad = txtGrupAdi.Text.Trim
            aciklama = txtGrupAciklamasi.Text.Trim
            ' A price code is required because the save deletes and writes rows by that code.
            If kod = "" Then
                Msg.Mesaj("Lütfen Fiyat Kodu Belirtiniz ...", True)
                txtGrupKodu.Focus()
                Exit Sub
            End If

            ' The connection is closed and reopened so that the checks and the transaction run on
            ' a freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            komut.Connection = Baglan
            Dim Kontrol As New Obredex.Data.Eta.Controls(komut)
            For i As Integer = 0 To GridViewCarFiyat.DataRowCount - 1
                ' A blank type cell counts as 0. Any other text is converted to Integer
                ' implicitly, so the same test treats a blank row and type 0 alike.
                Dim StkTip As Integer = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYSTKTIP").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYSTKTIP").ToString.Trim)
                Dim StkKod As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYSTKKOD").ToString.Trim
                Dim DepKod As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYDEPKOD").ToString.Trim
                ' Type and code have to come as a pair. For example, type 1 with code "" stops at
                ' the "Kart Seçimi" message, type 0 with a code stops at the "Kart Tipi" message,
                ' and type 0 with no code passes unchecked. Only types 1, 2 and 5 are checked
                ' against their tables; other non-zero types pass as long as they have a code.
                If StkTip <> 0 And StkKod <> "" Then
                    Select Case StkTip
                        Case 1 'stok
                            If Kontrol.Stok(StkKod) = False Then
                                Msg.Mesaj("Belirtmiş Olduğunuz Ürün Kartı Tabloda Bulunamadı ...", True)
                                GridViewCarFiyat.FocusedRowHandle = i
                                Exit Sub
                            End If
                        Case 2 'stok grubu
                            If Kontrol.StokGrup(StkKod) = False Then
                                Msg.Mesaj("Belirtmiş Olduğunuz Ürün Grubu Tabloda Bulunamadı ...", True)
                                GridViewCarFiyat.FocusedRowHandle = i
                                Exit Sub
                            End If
                        Case 5 'Hizmet kartı
                            If Kontrol.Hizmet(StkKod) = False Then
                                Msg.Mesaj("Belirtmiş Olduğunuz Hizmet Kartı Tabloda Bulunamadı ...", True)
                                GridViewCarFiyat.FocusedRowHandle = i
                                Exit Sub
                            End If
                    End Select
                End If
                If StkTip <> 0 And StkKod = "" Then
                    Msg.Mesaj("Lütfen Kart Seçimi Yapınız ...", True)
                    GridViewCarFiyat.FocusedRowHandle = i
                    Exit Sub
                End If
                If StkTip = 0 And StkKod <> "" Then
                    Msg.Mesaj("Lütfen Kart Tipi Seçimi Yapınız ...", True)
                    GridViewCarFiyat.FocusedRowHandle = i
                    Exit Sub
                End If
                ' A warehouse code is optional, but one that is filled in must exist.
                If DepKod <> "" Then
                    If Kontrol.Depo(DepKod) = False Then
                        Msg.Mesaj("Belirtmiş Olduğunuz Depo Kodu Tabloda Bulunamadı ...", True)
                        GridViewCarFiyat.FocusedRowHandle = i
                        Exit Sub
                    End If
                End If
            Next
            ' The prompt comes only after every row has passed, so a rejected row never reaches
            ' the confirmation.
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then
                Exit Sub
            End If
            Dim transaction As SqlTransaction
            transaction = Baglan.BeginTransaction()
            komut.Transaction = transaction
            komut.CommandTimeout = 0
            Try

                ' The list is replaced rather than updated: every stored row for this code is
                ' deleted and the valid grid rows are inserted again. Rows removed in the grid
                ' therefore disappear from the table too.
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@Kod", kod)
                komut.CommandText = "DELETE FROM " & Islemler.SirketName & "..CARFIYAT WHERE CARFIYKOD=@Kod"
                komut.ExecuteNonQuery()

                ' ItemNo counts only the rows actually written. For example, if grid rows 0, 1 and
                ' 3 are filled and row 2 is blank, they are stored as items 1, 2 and 3, closing
                ' the gap.
                Dim ItemNo As Integer = 1
                Dim ConvertString As New Obredex.Convert
                For i As Integer = 0 To GridViewCarFiyat.DataRowCount - 1
                    Dim StkTip As Integer = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYSTKTIP").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYSTKTIP").ToString.Trim)
                    Dim StkKod As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYSTKKOD").ToString.Trim
                    Dim DepKod As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYDEPKOD").ToString.Trim
                    ' As with the type, blank quantity, amount, discount and VAT cells become 0
                    ' before they are formatted.
                    Dim BasMiktar As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYBASMIKTAR").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYBASMIKTAR").ToString.Trim)
                    Dim BitMiktar As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYBITMIKTAR").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYBITMIKTAR").ToString.Trim)
                    Dim FiyatNo As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYNO").ToString.Trim
                    Dim Tutar As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYTUTAR").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYTUTAR").ToString.Trim)
                    Dim IskYuz1 As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ1").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ1").ToString.Trim)
                    Dim IskYuz2 As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ2").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ2").ToString.Trim)
                    Dim IskYuz3 As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ3").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ3").ToString.Trim)
                    Dim IskYuz4 As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ4").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ4").ToString.Trim)
                    Dim IskYuz5 As Decimal = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ5").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYISKYUZ5").ToString.Trim)
                    Dim KdvNo As Integer = If(GridViewCarFiyat.GetRowCellValue(i, "CARFIYKDVNO").ToString.Trim = "", 0, GridViewCarFiyat.GetRowCellValue(i, "CARFIYKDVNO").ToString.Trim)
                    Dim KdvFlag As Integer = ConvertString.BooleanToInteger(GridViewCarFiyat.GetRowCellValue(i, "CARFIYKDVFLAG").ToString.Trim)
                    Dim DovKod As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYDOVKOD").ToString.Trim
                    Dim DovTur As String = GridViewCarFiyat.GetRowCellValue(i, "CARFIYDOVTUR").ToString.Trim
                    Dim BasTar As String = ConvertString.DateToSting(GridViewCarFiyat.GetRowCellValue(i, "CARFIYBASTAR").ToString.Trim)
                    Dim BitTar As String = ConvertString.DateToSting(GridViewCarFiyat.GetRowCellValue(i, "CARFIYBITTAR").ToString.Trim)
                    ' The same pairing rule as in validation decides which rows are written, so
                    ' blank padding rows are skipped.
                    If StkTip <> 0 And StkKod <> "" Then
                        komut.Parameters.Clear()
                        komut.Parameters.AddWithValue("@Kod", kod)
                        komut.Parameters.AddWithValue("@Ad", ad)
                        komut.Parameters.AddWithValue("@Aciklama", aciklama)
                        komut.Parameters.AddWithValue("@ItemNo", ItemNo.ToString)
                        komut.Parameters.AddWithValue("@StkTip", StkTip.ToString)
                        komut.Parameters.AddWithValue("@StkKod", StkKod)
                        komut.Parameters.AddWithValue("@DepKod", DepKod)
                        komut.Parameters.AddWithValue("@BasMiktar", ConvertString.DecimalToSting(BasMiktar))
                        komut.Parameters.AddWithValue("@BitMiktar", ConvertString.DecimalToSting(BitMiktar))
                        komut.Parameters.AddWithValue("@FiyatNo", FiyatNo)
                        komut.Parameters.AddWithValue("@Tutar", ConvertString.DecimalToSting(Tutar))
                        komut.Parameters.AddWithValue("@DovKod", DovKod)
                        komut.Parameters.AddWithValue("@DovTur", DovTur)
                        komut.Parameters.AddWithValue("@IskYuz1", ConvertString.DecimalToSting(IskYuz1))
                        komut.Parameters.AddWithValue("@IskYuz2", ConvertString.DecimalToSting(IskYuz2))
                        komut.Parameters.AddWithValue("@IskYuz3", ConvertString.DecimalToSting(IskYuz3))
                        komut.Parameters.AddWithValue("@IskYuz4", ConvertString.DecimalToSting(IskYuz4))
                        komut.Parameters.AddWithValue("@IskYuz5", ConvertString.DecimalToSting(IskYuz5))
                        komut.Parameters.AddWithValue("@KdvNo", KdvNo.ToString)
                        komut.Parameters.AddWithValue("@KdvFlag", KdvFlag.ToString)
                        komut.Parameters.AddWithValue("@BasTar", BasTar)
                        komut.Parameters.AddWithValue("@BitTar", BitTar)
                        ' CARFIYKODTIP is written as the literal 1 on every row; the other values
                        ' come from parameters.
                        komut.CommandText = "INSERT INTO " & Islemler.SirketName & "..CARFIYAT([CARFIYKODTIP],[CARFIYKOD],
[CARFIYADI],[CARFIYACIKLAMA],[CARFIYITEMNO],[CARFIYSTKTIP],[CARFIYSTKKOD],[CARFIYDEPKOD],
[CARFIYBASMIKTAR],[CARFIYBITMIKTAR],[CARFIYNO],[CARFIYTUTAR],[CARFIYDOVKOD],[CARFIYDOVTUR],
[CARFIYISKYUZ1], [CARFIYISKYUZ2], [CARFIYISKYUZ3], [CARFIYISKYUZ4], [CARFIYISKYUZ5],
[CARFIYKDVNO], [CARFIYKDVFLAG], [CARFIYBASTAR],[CARFIYBITTAR]) 
VALUES(" & 1 & ",@Kod,@Ad,@Aciklama,@ItemNo,@StkTip,
@StkKod,@DepKod,@BasMiktar,@BitMiktar,
@FiyatNo,@Tutar,@DovKod,@DovTur,
@IskYuz1,@IskYuz2,
@IskYuz3,@IskYuz4,
@IskYuz5,@KdvNo,@KdvFlag,
@BasTar,@BitTar)"
                        komut.ExecuteNonQuery()
                        ItemNo = ItemNo + 1
                    End If
                Next
                ' The dirty flag is cleared only after the commit, so a failed save still leaves
                ' the close and new prompts active.
                transaction.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                Bekle = False
            Catch ex As Exception
                ' Any failure inside the delete or insert loop rolls back the whole transaction,
                ' leaving the list as it was before the save.
                transaction.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "Button Click"
    ''' <summary>
    ''' Each picker button writes the first selected result into the focused row. Cancelling the
    ''' picker, or any error, leaves the cell unchanged.
    ''' </summary>
    Private Sub secDepKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secDepKod.ButtonClick
        Try
            Dim Depo As New FrmListDepo
            If Depo.ShowDialog = DialogResult.OK Then
                GridViewCarFiyat.SetFocusedRowCellValue("CARFIYDEPKOD", Depo.Result(0).DepKod)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub secDovKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secDovKod.ButtonClick
        Try
            Dim Doviz As New FrmListDovizKod
            If Doviz.ShowDialog = DialogResult.OK Then
                GridViewCarFiyat.SetFocusedRowCellValue("CARFIYDOVKOD", Doviz.Result(0).DovKod)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub secDovizTuru_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secDovizTuru.ButtonClick
        Try
            Dim DovTuru As New FrmListDovizTur
            If DovTuru.ShowDialog = DialogResult.OK Then
                GridViewCarFiyat.SetFocusedRowCellValue("CARFIYDOVTUR", DovTuru.Result(0).DovTurKod)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Looks up Kod in the table for KodTipi and, on a hit, writes the stored code and its name
    ''' into the focused row. A miss changes nothing. Bos, FiyatPaketi and UrunPaketKarti have no
    ''' branch, so they do nothing, and errors are swallowed.
    ''' </summary>
    Public Sub KodGetir(ByVal KodTipi As CarFiyatKartTipi, ByVal Kod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komutKodSearch As New SqlCommand
            komutKodSearch.Connection = Baglan
            komutKodSearch.Parameters.AddWithValue("@Kod", Kod)
            Dim DrKodSearch As SqlDataReader = Nothing
            Select Case KodTipi
                Case CarFiyatKartTipi.Stok
                    komutKodSearch.CommandText = "select top 1 * FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@Kod"
                    DrKodSearch = komutKodSearch.ExecuteReader
                    If DrKodSearch.Read Then
                        ' YanBekle is raised around the two writes so that CellValueChanged does
                        ' not send the code-column write back into YanTopla, which would search
                        ' again for the code just resolved.
                        YanBekle = True
                        GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKKOD", DrKodSearch("STKKOD").ToString.Trim)
                        GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKCINS", DrKodSearch("STKCINSI").ToString.Trim)
                        YanBekle = False
                        DrKodSearch.Close()
                    Else
                        DrKodSearch.Close()
                    End If

                Case CarFiyatKartTipi.HizmetKarti
                    komutKodSearch.CommandText = "select TOP 1  * From " & Islemler.SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD=@Kod"
                    DrKodSearch = komutKodSearch.ExecuteReader
                    If DrKodSearch.Read Then
                        YanBekle = True
                        GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKKOD", DrKodSearch("HIZKOD").ToString.Trim)
                        GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKCINS", DrKodSearch("HIZADI").ToString.Trim)
                        YanBekle = False
                        DrKodSearch.Close()
                    Else
                        DrKodSearch.Close()
                    End If

                Case CarFiyatKartTipi.StokGrup
                    komutKodSearch.CommandText = "select top 1 STKGRPKOD,STKGRPADI from " & Islemler.SirketName & "..STKGRUP WHERE STKGRPKOD=@Kod"
                    DrKodSearch = komutKodSearch.ExecuteReader
                    If DrKodSearch.Read Then
                        YanBekle = True
                        GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKKOD", DrKodSearch("STKGRPKOD").ToString.Trim)
                        GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKCINS", DrKodSearch("STKGRPADI").ToString.Trim)
                        YanBekle = False
                        DrKodSearch.Close()
                    Else
                        DrKodSearch.Close()
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This stock picker writes its code without setting YanBekle, so the write goes through
    ''' CellValueChanged and YanTopla like typed text.
    ''' </summary>
    Private Sub secStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            Dim Stok As New ObredexStokForms.FrmListStk(True)
            If Stok.ShowDialog = DialogResult.OK Then
                GridViewCarFiyat.SetFocusedRowCellValue("CARFIYSTKKOD", Stok.Result(0).StkKod)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Events"
    ''' <summary>
    ''' Bekle is set before the YanBekle test, so writes made by the form itself, such as lookup
    ''' results, also mark the list as changed.
    ''' </summary>
    Private Sub GridViewCarFiyat_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewCarFiyat.CellValueChanged
        Try
            Bekle = True
            If YanBekle = True Then Exit Sub
            YanTopla(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reacts only to edits of CARFIYSTKKOD and treats the typed text as a search over code plus
    ''' name. When exactly one record matches, that record is taken directly; with zero or several
    ''' matches a picker dialog opens. The chosen code then goes to KodGetir.
    ''' </summary>
    Public Sub YanTopla(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            Dim FieldName As String = e.Column.FieldName
            ' The branch is chosen by CARFIYSTKTIP, the "Kod Tipi" column, as in validation and
            ' saving.
            Dim Kod As Integer = If(GridViewCarFiyat.GetFocusedRowCellValue("CARFIYSTKTIP").ToString.Trim = "", 0, GridViewCarFiyat.GetFocusedRowCellValue("CARFIYSTKTIP").ToString.Trim)
            ' Despite its name, Tutar holds the text just entered into the edited cell, which is
            ' used as the search term.
            Dim Tutar As String = e.Value.ToString
            Select Case FieldName
                Case "CARFIYSTKKOD"
                    Select Case Kod
                        ' A code typed before a card type is chosen is rejected and cleared.
                        ' YanBekle keeps the clearing write from reaching this method again and
                        ' repeating the message.
                        Case 0
                            Msg.Mesaj("Lütfen Kart Tipi Seçiniz ...", True)
                            YanBekle = True
                            GridViewCarFiyat.SetFocusedRowCellValue(e.Column, "")
                            YanBekle = False
                            Exit Sub
                        Case 1
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            komut.Connection = Baglan
                            komut.Parameters.Clear()
                            ' An asterisk is treated as a wildcard, and the term is wrapped in %
                            ' on both sides. For example, "ab*12" becomes LIKE '%ab%12%' against
                            ' STKKOD followed by STKCINSI.
                            komut.Parameters.AddWithValue("@Ara", Tutar.ToString.Replace("*", "%"))
                            komut.CommandText = "select count(*) from " & Islemler.SirketName & "..STKKART WHERE STKKOD + '' + STKCINSI LIKE '%' + @Ara + '%'"
                            Dim Varmi As Integer = komut.ExecuteScalar
                            Dim GelenKod As String = ""
                            ' The top 1 query is run only when the count is exactly 1, so it
                            ' cannot choose arbitrarily among several matches.
                            If Varmi = 1 Then
                                komut.CommandText = "select top 1 STKKOD from " & Islemler.SirketName & "..STKKART WHERE STKKOD + '' + STKCINSI LIKE '%' + @Ara + '%'"
                                GelenKod = komut.ExecuteScalar
                            Else
                                Dim Stok As New ObredexStokForms.FrmListStk(True)
                                If Stok.ShowDialog = DialogResult.OK Then
                                    GelenKod = Stok.Result(0).StkKod
                                End If
                            End If
                            ' If the picker is cancelled, GelenKod stays "" and the typed text is
                            ' left in the cell unresolved; the save then still checks it against
                            ' the table.
                            If GelenKod <> "" Then
                                KodGetir(CarFiyatKartTipi.Stok, GelenKod)
                            End If


                        ' Service cards follow the same count, single match or picker steps
                        ' against HIZMET.
                        Case 5 'Hizmet
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            komut.Connection = Baglan
                            komut.Parameters.Clear()
                            komut.Parameters.AddWithValue("@Ara", Tutar.ToString.Replace("*", "%"))
                            komut.CommandText = "select count(*) from " & Islemler.SirketName & "..HIZMET WHERE HIZKOD + '' + HIZADI LIKE '%' + @Ara + '%'"
                            Dim Varmi As Integer = komut.ExecuteScalar
                            Dim GelenKod As String = ""
                            If Varmi = 1 Then
                                komut.CommandText = "select top 1 HIZKOD from " & Islemler.SirketName & "..HIZMET WHERE HIZKOD + '' + HIZADI LIKE '%' + @Ara + '%'"
                                GelenKod = komut.ExecuteScalar
                            Else
                                Dim Hizmet As New FrmListHizmet(True)
                                If Hizmet.ShowDialog = DialogResult.OK Then
                                    GelenKod = Hizmet.Result(0).HizKod
                                End If
                            End If
                            If GelenKod <> "" Then
                                KodGetir(CarFiyatKartTipi.HizmetKarti, GelenKod)
                            End If

                        ' Stock groups follow the same steps against STKGRUP, matching on the
                        ' group code plus the group name.
                        Case 2  ''Stok Grubu                
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            komut.Connection = Baglan
                            komut.Parameters.Clear()
                            komut.Parameters.AddWithValue("@Ara", Tutar.ToString.Replace("*", "%"))
                            komut.CommandText = "select count(*) from " & Islemler.SirketName & "..STKGRUP WHERE STKGRPKOD + '' + STKGRPADI LIKE '%' + @Ara + '%'"
                            Dim Varmi As Integer = komut.ExecuteScalar
                            Dim GelenKod As String = ""
                            If Varmi = 1 Then
                                komut.CommandText = "select top 1 STKGRPKOD from " & Islemler.SirketName & "..STKGRUP WHERE STKGRPKOD + '' + STKGRPADI LIKE '%' + @Ara + '%'"
                                GelenKod = komut.ExecuteScalar
                            Else
                                Dim Stok As New ObredexStokForms.FrmListStk(True)
                                If Stok.ShowDialog = DialogResult.OK Then
                                    GelenKod = Stok.Result(0).StkKod
                                End If
                            End If
                            If GelenKod <> "" Then
                                KodGetir(CarFiyatKartTipi.StokGrup, GelenKod)
                            End If
                    End Select

            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


#End Region

#Region "Formla ilgili kodlar"
    ''' <summary>
    ''' Without unsaved changes the form closes without asking. With changes, only a None result
    ''' from the prompt cancels the close; any other answer lets the form close, and nothing is
    ''' saved here.
    ''' </summary>
    Private Sub FrmTanimCariFiyat_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                Dim result = Msg.Sor(Msg.AskCloseSave, True)
                Select Case result
                    Case DialogResult.None
                        e.Cancel = True
                    Case Else
                        e.Cancel = False
                End Select
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub XtraTabControl1_CustomHeaderButtonClick(sender As Object, e As DevExpress.XtraTab.ViewInfo.CustomHeaderButtonEventArgs) Handles XtraTabControl1.CustomHeaderButtonClick
        Try
            ' Using disposes the export dialog once it closes.
            Using Disaridan As New FrmExport(GridViewCarFiyat, Text)
                Disaridan.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Unsaved changes are discarded only if the prompt returns OK; otherwise the grid is left as
    ''' it is.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties the form for a new list. Rows are deleted from the last index down so that each
    ''' deletion does not shift the rows still to be deleted. The 51 blank rows from Load are then
    ''' restored.
    ''' </summary>
    Public Sub Yeni()
        Try
            For i As Integer = GridViewCarFiyat.DataRowCount - 1 To 0 Step -1
                GridViewCarFiyat.DeleteRow(i)
            Next
            For i As Integer = 0 To 50
                GridViewCarFiyat.AddNewRow()
            Next
            GridViewCarFiyat.FocusedRowHandle = -1
            txtGrupAciklamasi.Text = ""
            txtGrupAdi.Text = ""
            txtGrupKodu.Text = ""
            txtGrupKodu.Focus()
            ' Bekle is reset last, after the grid and text boxes are cleared.
            Bekle = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub secFiyatNo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secFiyatNo.ButtonClick
        Try
            ' The price-number picker is given the focused row's card code, which may be "" if
            ' none has been chosen yet.
            Dim StkFiy As New FrmListStkFiyat(GridViewCarFiyat.GetFocusedRowCellValue("CARFIYSTKKOD").ToString.Trim)
            If StkFiy.ShowDialog = DialogResult.OK Then
                GridViewCarFiyat.SetFocusedRowCellValue("CARFIYNO", StkFiy.Result(0).StkFiyNo)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When the user leaves the code box, the second grid lists the accounts whose CARLISFIYNO
    ''' equals the entered price code, ordered by account code. An empty code clears that grid
    ''' instead.
    ''' </summary>
    Private Sub txtGrupKodu_Leave(sender As Object, e As EventArgs) Handles txtGrupKodu.Leave
        Try
            If txtGrupKodu.Text.Trim <> "" Then
                komut.Connection = Baglan
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@FiyNo", txtGrupKodu.Text.Trim)
                komut.CommandText = "SELECT CARKOD,CARUNVAN FROM " & Islemler.SirketName & "..CARKART 
WHERE CARLISFIYNO=@FiyNo
order by CARKOD"


                GridControl2.DataSource = Obredex.Data.DataFill.Datatable(komut)


            Else
                GridControl2.DataSource = ""

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The second tab page is shown only while a price code is entered, matching the leave handler,
    ''' which fills the account list only for a non-empty code.
    ''' </summary>
    Private Sub txtGrupKodu_TextChanged(sender As Object, e As EventArgs) Handles txtGrupKodu.TextChanged
        Try
            If txtGrupKodu.Text.Trim = "" Then
                XtraTabPage2.PageVisible = False
            Else
                XtraTabPage2.PageVisible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Enumlar"
    ''' <summary>
    ''' These values are the card types stored in CARFIYSTKTIP. KodGetir and YanTopla handle only 1,
    ''' 2 and 5, and validation checks only those three against their tables.
    ''' </summary>
    Enum CarFiyatKartTipi
        Bos = 0
        Stok = 1
        StokGrup = 2
        FiyatPaketi = 3
        UrunPaketKarti = 4
        HizmetKarti = 5
    End Enum
#End Region

End Class
