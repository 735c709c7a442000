' Shows the ODEMELIS table of the master database in a grid, filtered by the search box. Depending
' on the Tip given to the constructor, the user either picks a row or edits and saves the whole
' list. Liste runs the filtered query and rebinds the grid, at load and on every change of the
' search text. In Liste mode a double-click or Enter adds the focused row to Result and sets
' DialogResult to OK. In Tanim mode the save button rewrites the rows matching the current search
' text inside one transaction.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Public Class FrmListOdeme
    ''' <summary>
    ''' The load query and the save handler share this connection; the save handler opens it itself,
    ''' first closing it if it is already open.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages
    ''' <summary>
    ''' Only the double-click handler fills this, in Liste mode; each pick appends one entry and
    ''' nothing here clears the list.
    ''' </summary>
    Public Result As New List(Of IResult)
    Private _tip As Tip
    Dim Donustur As New ObredexCommon.Obredex.Convert

    Public Class IResult
        Public Property OdemeKodu As Integer
        Public Property Aciklama As String
    End Class

    Sub New(ByVal __Tip As Tip)
        InitializeComponent()
        _tip = __Tip
    End Sub

    Private Sub BaslikTanLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim s As New SaveRestore(LayoutPath, KulKod)
            s.EventObject(GridView1, Me.Name)
            Dim _Grid As New Grid(GridView1, BarManager1)
            Liste()
            ' Liste gives a read-only pick list with the save button hidden; Tanim gives an
            ' editable grid with a new-item row at the bottom and the save button shown.
            If _tip = Tip.Liste Then
                GridView1.OptionsBehavior.Editable = False
                BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
                _Grid.ListeAyar(50, False)
            Else
                GridView1.OptionsBehavior.Editable = True
                BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
                _Grid.VeriListeAyar(50)
                _Grid.EditSettings()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Liste()
        Try
            Dim Cmb As New SqlCommand("SELECT * FROM " & ObredexCommon.Islemler.MasterName & ".." & "ODEMELIS WITH(NOLOCK)" & vbNewLine &
                                      "WHERE ODELISACK  LIKE '%' + @ARA + '%'", Baglan)
            ' A typed * becomes the SQL wildcard % and the text is wrapped in % on both sides, so
            ' "ka*t" matches any description containing "ka" followed later by "t"; an empty box
            ' matches every row whose ODELISACK is not null.
            Cmb.Parameters.AddWithValue("@ARA", txtAra.Text.Trim.Replace("*", "%"))
            GridControl1.DataSource = DataFill.Datatable(Cmb)
            BarButtonItem1.Enabled = True
        Catch ex As Exception
            ' Disabling save after a failed load stops a save from running against a grid that was
            ' not loaded.
            BarButtonItem1.Enabled = False
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, GroupControl1.KeyDown, GridControl1.EditorKeyDown, MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If _tip = Tip.Tanim Then
                GridView1.FocusedColumn = GridView1.Columns.Item("ODELISKOD")
                ' Moving focus off the edited row lets the grid post the pending edit before the
                ' rows are read below.
                GridView1.FocusedRowHandle = -1
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim Cmb As New SqlCommand
                    Cmb.Connection = Baglan
                    Dim BG = Baglan.BeginTransaction
                    Cmb.Transaction = BG
                    ' A timeout of 0 lets the delete and the inserts run without a time limit.
                    Cmb.CommandTimeout = 0
                    Try
                        ' Saving replaces the rows the grid was loaded with: every row matching the
                        ' search text is deleted, then the grid rows are inserted again, all in one
                        ' transaction. If any step fails, the rollback keeps the previous list.
                        Cmb.CommandText = "DELETE FROM  " & ObredexCommon.Islemler.MasterName & ".." & "ODEMELIS" & vbNewLine &
                                          "WHERE ODELISACK  LIKE '%' + @ARA + '%'"
                        Cmb.Parameters.AddWithValue("@ARA", txtAra.Text.Trim.Replace("*", "%"))
                        Cmb.ExecuteNonQuery()
                        ' sirano counts every grid row, skipped ones included, so the saved order
                        ' can have gaps; with row 2 blank, rows 1 and 3 get 1 and 3.
                        Dim sirano As Integer
                        For ix As Integer = 0 To GridView1.DataRowCount - 1
                            Dim _ODELISKOD As String = GridView1.GetRowCellValue(ix, "ODELISKOD").ToString.Trim
                            Dim _ODELISACK As String = GridView1.GetRowCellValue(ix, "ODELISACK").ToString.Trim
                            sirano += 1
                            ' Rows missing a code or a description are not inserted, so after the
                            ' delete they are removed from the table.
                            If _ODELISKOD <> "" And _ODELISACK <> "" Then
                                Cmb.CommandText = "INSERT INTO  " & ObredexCommon.Islemler.MasterName & ".." & "ODEMELIS(ODELISKOD,ODELISACK,ODELISSIRANO) " & vbNewLine &
                                                   "VALUES(@ODELISKOD,@ODELISACK,@ODELISSIRANO)"
                                ' The command is reused, so the delete's @ARA and the previous
                                ' row's values must be removed before new parameters are added.
                                Cmb.Parameters.Clear()
                                Cmb.Parameters.AddWithValue("@ODELISKOD", _ODELISKOD)
                                Cmb.Parameters.AddWithValue("@ODELISACK", _ODELISACK)
                                Cmb.Parameters.AddWithValue("@ODELISSIRANO", CStr(sirano))
                                Cmb.ExecuteNonQuery()
                            End If
                        Next
                        BG.Commit()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj(Msg.Saved, False)
                    Catch ex As Exception
                        BG.Rollback()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Hata(ex)
                    End Try
                End If
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Using Frm As New FrmExport(GridView1, "Uluslararası Ödeme Çeşitleri")
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If _tip = Tip.Liste Then
                ' A negative handle, such as the new-item row or no focused row, picks nothing.
                If GridView1.FocusedRowHandle < 0 Then Exit Sub
                Dim dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Result.Add(New IResult With {
                           .OdemeKodu = CInt(dr("ODELISKOD").ToString), .Aciklama = dr("ODELISACK").ToString})
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Up on the first row wraps to the last row, and Down or PageDown on the last row wraps to the
    ''' first. PageUp on the first row and any key other than the arrow, page and Enter keys move
    ''' focus to the search box, so typing keeps filtering. GridControl1.KeyDown is also handled by
    ''' the Escape handler above, so both handlers run.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click logic, so it only picks a row in Liste mode.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter) Then
                txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The button's kind switches between two predefined kinds depending on whether the
                ' search text is empty.
                txtAra.Properties.Buttons(0).Kind = CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines)
            Else
                txtAra.Properties.Buttons(0).Kind = CType(10, DevExpress.XtraEditors.Controls.ButtonPredefines)
            End If
            ' The query runs again on every keystroke, and the save handler's delete uses this
            ' same text.
            Liste()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Pairs with the grid handler that sends focus back, so the arrow keys move between
            ' the search box and the grid.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then GridView1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passed to the constructor; it chooses between editing the list (Tanim) and picking from it
    ''' (Liste).
    ''' </summary>
    Enum Tip
        Tanim
        Liste
    End Enum
End Class
