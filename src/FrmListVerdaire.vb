' Shows a lookup dialog of tax offices from the TVERDAIRE table in the master database, filtered
' as the user types in txtAra. Each text change reruns List, which rebinds GridControl1 through
' DataFill.View. Choosing a row by double-click or Enter appends its code, province and office to
' Result and sets DialogResult to OK. Keys move focus between the search box and the grid, and the
' grid wraps at its first and last rows. Load sets up the grid, fills it once and hooks layout
' saving.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Views

Public Class FrmListVerdaire

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds one chosen row; callers read Result after the dialog returns.
    ''' </summary>
    Public Class IResult
        Public Property VergiKodu As String
        Public Property Il As String
        Public Property VergiDairesi As String
    End Class
    Public Result As New List(Of IResult)
    Sub List()
        Try
            ' The term is matched anywhere in province plus space plus office name, so an empty
            ' term becomes '%%' and returns every row.
            Command.CommandText = "select * from " & MasterName & "..TVERDAIRE with(nolock) where VERIL + ' ' + VERDAIRE LIKE '%' + @Ara + '%'"
            Command.Parameters.Clear()
            ' Turns '*' into a SQL wildcard, so "a*k" becomes "%a%k%" after wrapping.
            Command.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%"))
            DataFill.View(Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using frm As New FrmExport(VergiDaireGridView1, Name)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is added.
            If Not VergiDaireGridView1.FocusedRowHandle < 0 Then
                Dim dr = VergiDaireGridView1.GetDataRow(VergiDaireGridView1.FocusedRowHandle)
                Result.Add(New IResult With {.VergiKodu = dr("VERKOD"), .Il = dr("VERIL"), .VergiDairesi = dr("VERDAIRE")})
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last row, and Handled stops the grid from also
                ' moving.
                If VergiDaireGridView1.FocusedRowHandle = 0 Then
                    VergiDaireGridView1.FocusedRowHandle = VergiDaireGridView1.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                ' PageUp on the first row returns to the search box for more typing.
                If VergiDaireGridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And VergiDaireGridView1.FocusedRowHandle = VergiDaireGridView1.DataRowCount - 1 Then
                VergiDaireGridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then
            Else
                txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The editor's first button shows Close when the box is empty and Delete otherwise.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Close
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown leaves the search box for the result grid.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                VergiDaireGridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmListVerdaire_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim gw As New Obredex.Views.Grid(VergiDaireGridView1) : gw.Indicator()
            List()

            ' The grid layout is stored under LayoutPath and KulKod, keyed by the form Name.
            Dim saveRestore As New Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            saveRestore.EventObject(VergiDaireGridView1, Name)
        Catch ex As Exception
        End Try
    End Sub

End Class
