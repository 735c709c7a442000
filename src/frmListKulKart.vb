' Lets the user search active user records and pick one or more of them, handing the picks back
' through the public Result list. Load sets up the grid and runs List, which re-queries the user
' detail table on every change of the search box. Double-click or Enter turns the focused row, or
' all selected rows, into IResult entries and closes the dialog with OK, so a caller opens the
' form modally and reads Result afterwards. Key handlers pass focus between the search box and the
' grid so typing and navigating can be mixed.
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler

Public Class FrmListKulKart
    ''' <summary>
    ''' One picked user, with code, name and department copied as text from the KULKOD, KULADI and
    ''' KULDEPARTMAN columns.
    ''' </summary>
    Public Class IResult
        Public Property KulKod As String
        Public Property KulAdı As String
        Public Property Departman As String
    End Class
    Public Result As New List(Of IResult)

    Private Sub FrmListKulKart_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Dim GridView As New ObredexCommon.Obredex.Views.Grid(GridViewListKulkart)
            GridView.Indicator()
            Call List()

            ' Grid layout is saved and restored per layout path and KulKod, keyed by this form's
            ' name.
            Dim Layout As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, KulKod)
            Layout.EventObject(GridViewListKulkart, Me.Name)

            ' Row multi-select lets a single confirmation return several users.
            GridViewListKulkart.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            GridViewListKulkart.OptionsSelection.MultiSelect = True


        Catch ex As Exception

        End Try
    End Sub

    Public Sub List()
        Try

            ' Keeps only KULFLAG=1 rows and matches the upper-cased search text anywhere inside
            ' code, a space and name, with '*' turned into '%'. For example 'ah*et' becomes LIKE
            ' '%AH%ET%', and an empty box gives '%%', which lists every active user.
            Command.CommandText = "select * from " & MasterName & "..TKULDETAY WITH(NOLOCK) " & vbCrLf &
                                  "WHERE  KULFLAG=1 AND UPPER(KULKOD) + ' ' + UPPER(KULADI) LIKE '%' + '" & txtAra.Text.Trim.ToUpper.Replace("*", "%").Replace("'", "''") & "' + '%' "
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try

            Using FrmEx As New FrmExport(GridViewListKulkart, Me.Name)
                FrmEx.ShowDialog()
            End Using

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try

            ' A negative handle, such as no focused data row, leaves the dialog open and Result
            ' untouched.
            If GridViewListKulkart.FocusedRowHandle >= 0 Then


                ' With no selection only the focused row is returned; otherwise every selected row
                ' is, walking data rows 0 to DataRowCount-1.
                If GridViewListKulkart.SelectedRowsCount = 0 Then
                    Dim DR As DataRow = GridViewListKulkart.GetDataRow(GridViewListKulkart.FocusedRowHandle)
                    Result.Add(New IResult With {
                               .KulKod = DR("KULKOD").ToString(),
                               .KulAdı = DR("KULADI").ToString(),
                               .Departman = DR("KULDEPARTMAN").ToString()
                               })
                Else
                    For I = 0 To GridViewListKulkart.DataRowCount - 1
                        If GridViewListKulkart.IsRowSelected(I) Then
                            Dim DR As DataRow = GridViewListKulkart.GetDataRow(I)
                            Result.Add(New IResult With {
                               .KulKod = DR("KULKOD").ToString(),
                               .KulAdı = DR("KULADI").ToString(),
                               .Departman = DR("KULDEPARTMAN").ToString()
                               })
                        End If
                    Next
                End If
                Me.DialogResult = DialogResult.OK
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try

            ' Up on the first row and Down or PageDown on the last row wrap around, and e.Handled
            ' stops the grid from also moving.
            If e.KeyCode = Keys.Up Then
                If GridViewListKulkart.FocusedRowHandle = 0 Then
                    GridViewListKulkart.FocusedRowHandle = GridViewListKulkart.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                ' PageUp on the first row hands focus back to the search box.
                If GridViewListKulkart.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewListKulkart.FocusedRowHandle = GridViewListKulkart.DataRowCount - 1 Then
                GridViewListKulkart.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Navigation keys not caught above are left to the grid; any other key sends focus
                ' to the search box so further typing goes into the filter.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then
                Else
                    txtAra.Focus()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' An empty box shows a Close glyph, otherwise a Clear glyph, and either one runs
            ' txtAra_ButtonClick.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear
            End If
            Call List()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try

            ' Keys.Next is the same key as PageDown, so PageDown or Down moves from the search box
            ' into the results.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewListKulkart.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clearing the text raises TextChanged, which reloads the full list and switches the
            ' button back to Close.
            txtAra.Text = ""
        Catch ex As Exception
        End Try
    End Sub

End Class
