' A form for viewing and editing four stored values (MBNKESAT, MBNKSAT, MBNKEALS, MBNKALS) per
' DOVTAN code for one date, held in DOVHAR. Load sets the date to today and calls liste, which
' fills the grid and is called again by the date editor, the previous/next buttons and refresh.
' Cell edits set Bekle, which FormClosing checks, and a successful save clears it. Save replaces
' all of the date's DOVHAR rows inside one transaction. TarihBekle lets code set the date without
' the date editor's handler reloading the grid.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Convert
Imports DevExpress.Utils.Menu

Public Class FrmTanDovKur
    ''' <summary>
    ''' A single shared connection. Each method that uses it closes it if it is open and then opens
    ''' it again, so each one starts fresh.
    ''' </summary>
    Public Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Set by any cell change and cleared only after a successful save. FormClosing reads it to
    ''' decide whether to ask before closing.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' While False, txtTarih_EditValueChanged does not call liste. Code sets it False around its
    ''' own date changes so that those changes do not reload the grid again.
    ''' </summary>
    Dim TarihBekle As Boolean = False
    Dim con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Row handles below zero are not data rows, so only data rows get the DOVTANESLKOD text, drawn
    ''' left-aligned in the indicator.
    ''' </summary>
    Sub indicatorDovKod(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridViewDovKur.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator = True And e.RowHandle >= 0 Then
                e.Info.DisplayText = GridViewDovKur.GetRowCellValue(e.RowHandle, "DOVTANESLKOD").ToString
                Dim isEvet As Boolean = False
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Else
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each of the four columns is a subquery that takes the first DOVHARTUT for the date, type and
    ''' code. ISNULL turns a missing value into 0.00, so every DOVTAN row is listed even on a date
    ''' with nothing stored.
    ''' </summary>
    Sub liste(Tarih As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter(komut)
            Dim dt As New DataTable
            komut.Connection = Baglan
            ' The date is written into the SQL as yyyyMMdd digits, which SQL Server reads the same
            ' way under any language setting.
            komut.CommandText = "DECLARE @TARIH AS DATETIME" & vbCrLf &
                                "SET @TARIH ='" & CDate(Tarih).ToString("yyyyMMdd") & "'" & vbCrLf &
                                "SELECT DOVTANKOD,DOVTANESLKOD," & vbCrLf &
                                "ISNULL((SELECT TOP 1 DOVHARTUT FROM " & Islemler.MasterName & "..DOVHAR WITH(NOLOCK) WHERE DOVHARTAR=@TARIH AND DOVHARTUR='MBNKESAT' AND DOVHARKOD=DOVTAN.DOVTANESLKOD),0.00)  MBNKESAT," & vbCrLf &
                                "ISNULL((SELECT TOP 1 DOVHARTUT FROM " & Islemler.MasterName & "..DOVHAR WITH(NOLOCK) WHERE DOVHARTAR=@TARIH AND DOVHARTUR='MBNKSAT' AND DOVHARKOD=DOVTAN.DOVTANESLKOD) ,0.00) MBNKSAT," & vbCrLf &
                                "ISNULL((SELECT TOP 1 DOVHARTUT FROM " & Islemler.MasterName & "..DOVHAR WITH(NOLOCK) WHERE DOVHARTAR=@TARIH AND DOVHARTUR='MBNKEALS' AND DOVHARKOD=DOVTAN.DOVTANESLKOD),0.00)  MBNKEALS," & vbCrLf &
                                "ISNULL((SELECT TOP 1 DOVHARTUT FROM " & Islemler.MasterName & "..DOVHAR WITH(NOLOCK) WHERE DOVHARTAR=@TARIH AND DOVHARTUR='MBNKALS' AND DOVHARKOD=DOVTAN.DOVTANESLKOD) ,0.00) MBNKALS" & vbCrLf &
                                "FROM " & Islemler.MasterName & "..DOVTAN WITH(NOLOCK)" & vbCrLf &
                                "ORDER BY DOVTANESLKOD"
            da.Fill(dt)
            GridControl1.DataSource = dt
            ' Setting the editor's date would otherwise fire its change handler and call liste
            ' again.
            TarihBekle = False
            txtTarih.EditValue = CDate(Tarih)
            TarihBekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmTanDovKur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Gives the grid view and form name to a SaveRestore built from the layout path and
            ' user code.
            Dim Layout As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridViewDovKur, Me.Name)
            TarihBekle = False
            txtTarih.EditValue = Now
            TarihBekle = True
            ' The Date is passed to a String parameter, so liste parses it back with CDate.
            liste(CDate(txtTarih.EditValue))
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

    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            If txtTarih.EditValue Is Nothing Then Msg.Mesaj("Lütfen Tarih Giriniz ...", True) : txtTarih.Focus() : Exit Sub
            ' Moving focus off the rows posts any cell still being edited. Clearing the filters
            ' makes DataRowCount, which counts only rows that pass the filter, cover every row
            ' before the loop.
            GridViewDovKur.FocusedRowHandle = -1
            GridViewDovKur.ClearFindFilter()
            GridViewDovKur.ClearColumnsFilter()
            GridViewDovKur.FocusedColumn = GridViewDovKur.VisibleColumns(0)
            GridViewDovKur.Focus()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim kom As New SqlClient.SqlCommand
            kom.Connection = Baglan
            ' The delete and the inserts are one transaction, so a failed insert puts the day's
            ' old rates back.
            kom.Transaction = Baglan.BeginTransaction
            ' Old rows for the date are deleted only if at least one exists.
            kom.CommandText = "SELECT COUNT(*)  FROM " & Islemler.MasterName & "..DOVHAR WITH(NOLOCK) WHERE DOVHARTAR='" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'"
            Dim Sayi As Integer = kom.ExecuteScalar
            If Sayi > 0 Then
                kom.CommandText = "DELETE FROM " & Islemler.MasterName & "..DOVHAR WHERE DOVHARTAR='" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'"
                kom.ExecuteNonQuery()
            End If
            ' One INSERT is made for each row and column pair, with the column's field name stored
            ' as DOVHARTUR. For example, 5 rows and 6 columns give 30 inserts. liste reads back
            ' only the four MBNK types.
            For i As Integer = 0 To GridViewDovKur.DataRowCount - 1
                For y As Integer = 0 To GridViewDovKur.Columns.Count - 1
                    ' The same command is reused on every pass, so the previous parameters must be
                    ' cleared before AddWithValue adds new ones.
                    kom.Parameters.Clear()
                    kom.CommandText = "INSERT INTO " & Islemler.MasterName & "..DOVHAR(DOVHARTAR,DOVHARKOD,DOVHARTUR,DOVHARTUT) VALUES('" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "'," & vbCrLf &
                                        "@KOD,@TUR,@TUT)"
                    kom.Parameters.AddWithValue("@KOD", GridViewDovKur.GetRowCellValue(i, "DOVTANESLKOD") & "")
                    kom.Parameters.AddWithValue("@TUR", GridViewDovKur.Columns(y).FieldName & "")
                    ' An empty cell is stored as 0. Any other value goes through
                    ' con.DecimalToSting and is then passed as a string.
                    kom.Parameters.AddWithValue("@TUT", CStr(If(GridViewDovKur.GetRowCellValue(i, GridViewDovKur.Columns(y).FieldName) Is Nothing, 0, con.DecimalToSting(GridViewDovKur.GetRowCellValue(i, GridViewDovKur.Columns(y).FieldName)))))
                    kom.ExecuteNonQuery()
                Next
            Next
            kom.Transaction.Commit()
            Msg.Mesaj(Msg.Saved, False)
            ' Clearing the flag lets the form close without asking.
            Bekle = False
        Catch ex As Exception
            ' Closing the connection rolls back a save that failed part way.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Eski(Tarih As Date)
    End Sub

    ''' <summary>
    ''' One handler serves both buttons and tells them apart by item name. It finds the nearest
    ''' stored date strictly before or after the current one. If there is none, it moves one day in
    ''' that direction.
    ''' </summary>
    Private Sub btnSonraki_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOnceki.ItemClick, btnSonraki.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Kom As New SqlClient.SqlCommand
            Kom.Connection = Baglan
            If e.Item.Name.ToString = btnOnceki.Name Then
                ' CAST to DATE drops the time part, so CDate below gets a plain date.
                Kom.CommandText = "select TOP 1 CAST(DOVHARTAR AS DATE) AS DOVHARTAR FROM " & Islemler.MasterName & "..DOVHAR WHERE DOVHARTAR<'" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "' ORDER BY DOVHARTAR DESC"
            ElseIf e.Item.Name.ToString = btnSonraki.Name Then
                Kom.CommandText = "select TOP 1 CAST(DOVHARTAR AS DATE) AS DOVHARTAR FROM " & Islemler.MasterName & "..DOVHAR WHERE DOVHARTAR>'" & CDate(txtTarih.EditValue).ToString("yyyyMMdd") & "' ORDER BY DOVHARTAR ASC"
            End If
            Dim SonTarih As Date = Nothing
            Dim rd As SqlClient.SqlDataReader = Kom.ExecuteReader
            If rd.Read Then
                SonTarih = CDate(rd("DOVHARTAR").ToString.Trim)
                ' The reader is closed before liste, because liste closes and reopens the shared
                ' connection.
                rd.Close()
                liste(SonTarih)
            Else
                If e.Item.Name.ToString = btnSonraki.Name Then
                    SonTarih = CDate(txtTarih.EditValue).AddDays(1)
                ElseIf e.Item.Name.ToString = btnOnceki.Name Then
                    SonTarih = CDate(txtTarih.EditValue).AddDays(-1)
                End If
                liste(SonTarih)
                rd.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanDovKur_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The question is asked only when there are unsaved edits. OK lets the form close
            ' without saving, and any other answer cancels the close.
            If Bekle = True Then If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then e.Cancel = False Else e.Cancel = True Else e.Cancel = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewDovKur_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewDovKur.CellValueChanged
        Try
            ' SetRowCellValue in btnGuncelle also raises this event, so filling values from the
            ' list marks the form as changed too.
            Bekle = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtTarih_EditValueChanged(sender As Object, e As EventArgs) Handles txtTarih.EditValueChanged
        Try
            ' The grid reloads only for dates the user changes, and only when the editor holds a
            ' value.
            If TarihBekle AndAlso txtTarih.EditValue IsNot Nothing Then liste(CDate(txtTarih.EditValue))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGuncelle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGuncelle.ItemClick
        Try
            ' Codes are matched to the list's Kisaltma column without regard to case. Alis, Satis,
            ' Efektif Alis and Efektif Satis go into MBNKALS, MBNKSAT, MBNKEALS and MBNKESAT. Rows
            ' with no match keep their values. Nothing is written to the database until save.
            Dim Islem As New ObredexCommon.Obredex.Views.DovizKurlari
            Dim dt As New DataTable
            dt = Islem.List
            For i As Integer = 0 To GridViewDovKur.DataRowCount - 1
                Dim DovKod As String = GridViewDovKur.GetRowCellValue(i, "DOVTANESLKOD").ToString.ToUpper
                For x As Integer = 0 To dt.Rows.Count - 1
                    Dim Kisalmata As String = dt.Rows(x).Item("Kisaltma").ToString.ToUpper
                    If DovKod = Kisalmata Then
                        GridViewDovKur.SetRowCellValue(i, "MBNKALS", dt.Rows(x).Item("Alis"))
                        GridViewDovKur.SetRowCellValue(i, "MBNKSAT", dt.Rows(x).Item("Satis"))
                        GridViewDovKur.SetRowCellValue(i, "MBNKEALS", dt.Rows(x).Item("Efektif Alis"))
                        GridViewDovKur.SetRowCellValue(i, "MBNKESAT", dt.Rows(x).Item("Efektif Satis"))
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' Reloads the stored values for the current date, which replaces whatever is in the
            ' grid.
            liste(CDate(txtTarih.EditValue))
        Catch ex As Exception
        End Try
    End Sub

End Class
