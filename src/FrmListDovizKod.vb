' Shows rows from the DOVTAN table in the master database, filtered by the search box, and lets
' the user pick one row into a public list that the caller reads after the dialog closes. On load
' the form sets up the grid, runs the first query and restores the saved grid layout. Each change
' to the search text runs the query again. Keys wrap focus around the grid. Enter or a
' double-click takes the focused row and closes the dialog with OK, while Escape closes it without
' a pick.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Public Class FrmListDovizKod
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Class IResult
        Public Property DovKodSiraNo As Integer
        Public Property DovKod As String
        Public Property DovKodAd As String
        Public Property DovKodCarpan As Decimal
        Public Property DovKodBolen As Decimal
        Public Property DovKodIntKod As String
    End Class
    ''' <summary>
    ''' The list is never cleared here, so the caller gets every row picked while the form was open.
    ''' </summary>
    Public Result As New List(Of IResult)
    Private Sub FrmListDovizKod_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim g As New Views.Grid(GridViewDovList)
            g.Indicator()
            List()
            Dim s As New Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            s.EventObject(GridViewDovList, Name)
        Catch ex As Exception

        End Try
    End Sub
    Sub List()
        Try
            ' The search text is trimmed, '*' becomes the SQL wildcard '%', and single quotes are
            ' doubled so the text stays inside its literal. The pattern is wrapped in '%', so
            ' "us*d" becomes LIKE '%us%d%' and matches anywhere in the code, a space, then the
            ' name.
            Command.CommandText = "select * from " & MasterName & "..DOVTAN with(nolock) WHERE DOVTANKOD + ' ' + DOVTANADI LIKE '%' + '" & txtAra.Text.Trim().Replace("*", "%").Replace("'", "''") & "'+'%'"
            Obredex.Data.DataFill.View(Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using dis As New FrmExport(GridViewDovList, Name)
                dis.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is added.
            If GridViewDovList.FocusedRowHandle < 0 Then Exit Sub
            Dim dr As DataRow = GridViewDovList.GetDataRow(GridViewDovList.FocusedRowHandle)
            ' A DBNull in a text field becomes an empty string; a DBNull in a numeric field fails
            ' its conversion. Each pick appends to the public Result list.
            Result.Add(New IResult With {.DovKodSiraNo = dr("DOVTANSNO"), .DovKod = dr("DOVTANKOD").ToString(), .DovKodAd = dr("DOVTANADI").ToString(), .DovKodCarpan = dr("DOVTANCARPAN"), .DovKodBolen = dr("DOVTANBOLEN"), .DovKodIntKod = dr("DOVTANESLKOD").ToString()})
            ' Setting DialogResult on a modal form closes it.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last row, and Handled stops the grid's own
                ' move.
                If GridViewDovList.FocusedRowHandle = 0 Then
                    GridViewDovList.FocusedRowHandle = GridViewDovList.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                If GridViewDovList.FocusedRowHandle = 0 Then
                    ' PageUp on the first row sends the user back to the search box.
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewDovList.FocusedRowHandle = GridViewDovList.DataRowCount - 1 Then
                GridViewDovList.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter Then
            Else
                ' Any other key only moves focus to the search box; the key press itself is not
                ' passed on.
                txtAra.Focus()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The button's look follows the text: a combo arrow when empty, a delete button
                ' when there is text.
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Combo
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown leaves the search box for the grid, the reverse of the PageUp path
            ' above.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then GridViewDovList.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
