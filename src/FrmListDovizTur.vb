' Shows the rows of the DOVTUR table in a grid and lets the user pick one. Typing in txtAra
' re-runs List on every change, so the grid always reflects the current filter. Choosing a row by
' double-click or Enter adds its values to the public Result list and sets DialogResult to OK,
' which closes the form when it is shown modally. Key handling wraps focus around the ends of the
' grid and sends other keystrokes back to the search box.
Imports DevExpress.XtraBars.Docking2010

Public Class FrmListDovizTur


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Result As New List(Of IResult)
    Private Sub FrmListDovizTur_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Ours As New ObredexCommon.Obredex.Views.Grid(GridViewDovTur)
            Ours.Indicator()
            ' Fill the grid before the saved layout is attached to the view.
            List()
            Dim Set_ As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Set_.EventObject(GridViewDovTur, Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub List()
        Try
            ' The search text is trimmed, * becomes %, and ' is doubled so it stays inside the SQL
            ' literal. The result is matched anywhere in code plus space plus name: "a*b" gives
            ' LIKE '%a%b%'. Empty text gives '%%', which matches every row whose concatenation is
            ' not null.
            ObredexCommon.Islemler.Command.CommandText = "select * from " & ObredexCommon.Islemler.MasterName & "..DOVTUR with(nolock) where DOVTURKOD + ' ' + DOVTURADI LIKE '%' + '" _
            & txtAra.Text.Trim().Replace("*", "%").Replace("'", "''") & "'+'%'"
            ObredexCommon.Obredex.Data.DataFill.View(ObredexCommon.Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Form As New FrmExport(GridViewDovTur, Name)
                Form.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridViewDovTur.FocusedRowHandle >= 0 Then
                Dim kayitgetir = GridViewDovTur.GetDataRow(GridViewDovTur.FocusedRowHandle)

                ' DovTurKurKod is left unset. Callers read the choice from Result after an OK
                ' result.
                Result.Add(New IResult With
                {
                    .DovSiraNo = CInt(kayitgetir("DOVTURSNO")),
                    .DovTurKod = CStr(kayitgetir("DOVTURKOD")),
                    .DovTurAd = CStr(kayitgetir("DOVTURADI"))
                })

                DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last row. Handled stops the grid from also moving
            ' focus.
            If e.KeyCode = Keys.Up Then '38 yukarı ok
                If GridViewDovTur.FocusedRowHandle = 0 Then
                    GridViewDovTur.FocusedRowHandle = Me.GridViewDovTur.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then '33
                ' PageUp on the first row returns to the search box.
                If GridViewDovTur.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewDovTur.FocusedRowHandle = Me.GridViewDovTur.DataRowCount - 1 Then '40 aşağı ok '34 sayfa aşağı
                GridViewDovTur.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                txtAra.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The editor's first button shows a search icon while the text is blank and a delete
            ' icon otherwise.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down and PageDown move from the search box into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewDovTur.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Holds the values copied from the chosen row.
    ''' </summary>
    Public Class IResult
        Public Property DovSiraNo As Integer

        Public Property DovTurKod As String

        Public Property DovTurAd As String

        Public Property DovTurKurKod As String


    End Class

End Class
