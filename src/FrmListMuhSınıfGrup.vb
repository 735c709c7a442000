' A lookup dialog that lists rows of MUHSINIFGRUP, filtered by the search box, and hands the
' picked row back in Result with DialogResult OK. On load, the form sets up the grid indicator,
' fills the grid through List, then attaches layout saving keyed by the form name and
' Islemler.KulKod. Every edit of txtAra reruns List, so the grid follows typing. Keys move focus
' between the box and the grid, Enter or double-click picks a row, and Escape closes. List writes
' into the shared Islemler.Command, replacing its CommandText each time.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex

Public Class FrmListMuhSınıfGrup
    Public Class IResult
        Public Property GrupKod As String
        Public Property GrupAd1 As String
        Public Property GrupAd2 As String
        Public Property GrupAd3 As String
    End Class

    Public Result As New List(Of IResult)

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmListMuhSınıfGrup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Gv As New Views.Grid(GridView1)
            Gv.Indicator()
            List()
            Dim SaveR As New Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveR.EventObject(GridView1, Me.Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub List()
        Try
            ' The text is matched against the code and both names joined by spaces, so part of a
            ' name finds the row. '*' becomes the SQL wildcard and quotes are doubled to stay
            ' inside the literal; for example "ab*c" gives LIKE '%ab%c%'. ISNULL stops a null name
            ' from making the joined string null, which would drop the row.
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..MUHSINIFGRUP with(nolock) WHERE MUHSGKOD + ' ' + ISNULL(MUHSGADI1,'') + ' ' + ISNULL(MUHSGADI2,'') LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%' order by MUHSGKOD "

            Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Frm As New FrmExport(GridView1, Me.Name)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example in an empty grid, so
            ' nothing is added.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

                ' Each pick is appended, so the caller reads Result after OK; a null column
                ' becomes an empty string.
                Result.Add(New IResult() With {.GrupKod = Row.Item("MUHSGKOD").ToString(), .GrupAd1 = Row.Item("MUHSGADI1").ToString(), .GrupAd2 = Row.Item("MUHSGADI2").ToString(), .GrupAd3 = Row.Item("MUHSGADI3").ToString()})
                ' Setting DialogResult on a modal form closes it and returns control to the
                ' caller.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TxtAra_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clearing the box fires TextChanged, which requeries with an empty filter and so
            ' lists every row.
            txtAra.Text = ""
        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last; Handled stops the grid from also moving.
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
                ' Enter reuses the double-click path, so both ways of picking behave the same.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Down or PageDown away from the last row also land here, and this guard lets them
                ' move normally. Any other key sends focus to the search box, so typing in the
                ' grid goes into the filter.
                If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter) Then
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The button shows a search glyph while the box is empty and a clear glyph
                ' otherwise.
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Search
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Clear
            End If
            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' This pairs with the grid's PageUp on the first row, which jumps back to the box.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
