' Edits the MASRAFMER table of the database named by SirketName in an editable grid and writes the
' whole grid back on save. On load the rows are read into GridControl1, the saved layout is
' restored and blank rows are appended. On save the grid is checked, then the table is emptied and
' refilled from the grid inside one transaction. The Bekle flag links editing to closing: grid
' edits and row deletes set it, a successful save clears it, and while it is set, closing the form
' asks for confirmation first.
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon.Islemler
Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class FrmTanimMasMer
    ''' <summary>
    ''' Form-level connection that only the save handler opens and closes; it is reopened fresh on
    ''' each save.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Becomes True on any cell change or Ctrl+Delete, and becomes False only after a committed
    ''' save; FormClosing reads it.
    ''' </summary>
    Dim Bekle As Boolean = False
    Private Msg As New Messages
    Private Sub FrmTanimMasMer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ''
            Dim Grid As New Grid(GridView1)
            Grid.VeriListeAyar(50)
            List()
            Dim SaveRestore1 As New SaveRestore(LayoutPath, KulKod)
            SaveRestore1.EventObject(Me.GridView1, Me.Name)
            ''
            For i As Integer = 0 To 20
                GridView1.AddNewRow()
            Next
            GridView1.FocusedRowHandle = 0
            GridView1.FocusedColumn = (GridView1.Columns("MASMERKOD"))
        Catch ex As Exception

        End Try
    End Sub
    Sub List()
        Try
            Command.CommandText = "select * from " & SirketName & "..MASRAFMER with(nolock) ORDER BY MASMERKOD"
            DataFill.View(Command, GridControl1)
        Catch ex As Exception
            ' If loading fails, saving is disabled so that an empty or partial grid cannot
            ' overwrite the table.
            BarButtonItem1.Enabled = False
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
            If e.Control AndAlso e.KeyCode = Keys.Insert Then
                GridView1.AddNewRow()
            End If
            If e.Control AndAlso e.KeyCode = Keys.Delete Then
                ' A delete changes the grid without a cell edit, so the flag is set here by hand.
                GridView1.DeleteRow(GridView1.FocusedRowHandle) : Bekle = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
                ' Changes the focused row before any values are read, so an edit still open in the
                ' focused row is included.
                GridView1.FocusedRowHandle = -1
                GridView1.MoveNext()
                For i As Integer = 0 To GridView1.DataRowCount - 1
                    ' Trims each code before checking its length: 41 characters stops the save,
                    ' and 40 passes; the table is not touched before this loop ends.
                    If Len(GridView1.GetRowCellValue(i, "MASMERKOD").ToString.Trim) > 40 Then
                        Msg.Mesaj("Masraf Merkezi Kodu Maximum 40 Karakter Olmalı...", True)
                        GridView1.FocusedRowHandle = i
                        Exit Sub
                    End If
                Next
                ' Closes any connection left open, so BeginTransaction always runs on a freshly
                ' opened one.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Komut As New SqlCommand
                Komut.Connection = Baglan
                Dim Tran As SqlTransaction = Baglan.BeginTransaction
                Komut.Transaction = Tran
                Try
                    ' Removes every existing row and rebuilds the table from the grid, so rows
                    ' deleted in the grid disappear from the table; the transaction undoes this if
                    ' any later insert fails.
                    Komut.CommandText = "delete from " & SirketName & "..MASRAFMER "
                    Komut.ExecuteNonQuery()
                    Dim Kod As Integer = 0
                    For i As Integer = 0 To GridView1.DataRowCount - 1
                        ' Rows whose trimmed code is empty are not written, which drops the
                        ' padding rows and any row left blank.
                        If GridView1.GetRowCellValue(i, "MASMERKOD").ToString.Trim <> "" Then
                            Kod += 1
                            ' The same command object is reused for every row, so the previous
                            ' row's parameters must be cleared first.
                            Komut.Parameters.Clear()
                            Komut.CommandText = "INSERT INTO " & SirketName & "..MASRAFMER" &
                            "(MASMERKOD,MASMERADI1,MASMERADI2,MASMERADI3,MASMERACIK1,MASMERACIK2,MASMERACIK3,MASMERACIK4,MASMERACIK5,MASMEROZKOD1,MASMEROZKOD2,MASMEROZKOD3,MASMEROZKOD4,MASMEROZKOD5)" & vbCrLf &
                            "VALUES(@MASMERKOD,@MASMERADI1,@MASMERADI2," & vbCrLf &
                            "@MASMERADI3,@MASMERACIK1,@MASMERACIK2," & vbCrLf &
                            "@MASMERACIK3,@MASMERACIK4,@MASMERACIK5," & vbCrLf &
                            "@MASMEROZKOD1,@MASMEROZKOD2,@MASMEROZKOD3" & vbCrLf &
                            ",@MASMEROZKOD4,@MASMEROZKOD5)"
                            Komut.Parameters.AddWithValue("@MASMERKOD", GridView1.GetRowCellValue(i, "MASMERKOD").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERADI1", GridView1.GetRowCellValue(i, "MASMERADI1").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERADI2", GridView1.GetRowCellValue(i, "MASMERADI2").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERADI3", GridView1.GetRowCellValue(i, "MASMERADI3").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERACIK1", GridView1.GetRowCellValue(i, "MASMERACIK1").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERACIK2", GridView1.GetRowCellValue(i, "MASMERACIK2").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERACIK3", GridView1.GetRowCellValue(i, "MASMERACIK3").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERACIK4", GridView1.GetRowCellValue(i, "MASMERACIK4").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMERACIK5", GridView1.GetRowCellValue(i, "MASMERACIK5").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMEROZKOD1", GridView1.GetRowCellValue(i, "MASMEROZKOD1").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMEROZKOD2", GridView1.GetRowCellValue(i, "MASMEROZKOD2").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMEROZKOD3", GridView1.GetRowCellValue(i, "MASMEROZKOD3").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMEROZKOD4", GridView1.GetRowCellValue(i, "MASMEROZKOD4").ToString.Trim)
                            Komut.Parameters.AddWithValue("@MASMEROZKOD5", GridView1.GetRowCellValue(i, "MASMEROZKOD5").ToString.Trim)
                            Komut.ExecuteNonQuery()
                        Else
                        End If
                    Next
                    Tran.Commit()
                    ' Clears the pending-change flag so that closing after a successful save does
                    ' not ask for confirmation.
                    Bekle = False
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    GridView1.FocusedRowHandle = 0
                Catch ex As Exception
                    ' Rolls back the delete together with any inserts already made, so the table
                    ' keeps its contents from before the save.
                    Tran.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Hata(ex)
                End Try
            End If
        Catch ex As Exception
            ' Reached when opening the connection or starting the transaction fails, or when
            ' reading a cell throws before the transaction starts.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTanimMasMer_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' With unsaved changes, the form closes only on an OK answer and does not save; any
            ' other answer keeps it open.
            If Bekle Then
                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Opens the export form modelessly with this grid and the form caption.
            Dim frm As New FrmExport(GridView1, Text)
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub
End Class
