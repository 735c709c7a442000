' A pick-list form for stock units that loads rows of the company's STKBIRIM table into a grid and
' filters them by the search box text. Loading sets up the grid's row indicator, fills the list,
' then restores the user's saved grid layout. Each change to the search text runs the query again.
' Arrow and page keys move focus between the box and the grid. Enter or a double-click copies the
' focused row into Result and closes the form with DialogResult OK.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010
Imports ObredexCommon
Public Class FrmListStkBirim
    ''' <summary>
    ''' Holds the four column values of the picked row, each converted to String.
    ''' </summary>
    Public Class IResult
        Public Property BrmKod As String
        Public Property BrmAd As String
        Public Property BrmCarpan As String
        Public Property BrmBolen As String
    End Class
    ''' <summary>
    ''' Callers read this after ShowDialog returns OK. Each pick appends one entry, and nothing here
    ''' clears the list.
    ''' </summary>
    Public Result As New List(Of IResult)

    Private Sub FrmListStkBirim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim View As New Obredex.Views.Grid(GridView1)
            View.Indicator()

            List()
            ' The layout is restored after List has filled the grid, and is keyed by the current
            ' user code and this form's Name.
            Dim Layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridView1, Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub List()
        Try
            ' The trimmed search text has '*' turned into the '%' wildcard and quotes doubled,
            ' then is matched anywhere in code + ' ' + name. For example, "kg*1" gives LIKE
            ' '%kg%1%', and empty text gives '%%', which lists every row.
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..STKBIRIM with(nolock) WHERE STKBIRIMKOD + ' ' + STKBIRIMAD LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%' order by STKBIRIMKOD asc"
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Export As New FrmExport(GridView1, Name)
                Export.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub

            Dim driw As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

            ' A DBNull value fails the String conversion, and the empty Catch then leaves the form
            ' open with no result.
            Result.Add(New IResult With {.BrmKod = driw("STKBIRIMKOD"), .BrmAd = driw("STKBIRIMAD"), .BrmCarpan = driw("STKBIRIMCARPAN"), .BrmBolen = driw("STKBIRIMBOLEN")})

            DialogResult = DialogResult.OK
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last row. Setting Handled stops the grid from
                ' moving the focus again.
                If GridView1.FocusedRowHandle = 0 Then GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 : e.Handled = True
                Exit Sub
            End If
            If e.KeyCode = Keys.Prior Then
                If GridView1.FocusedRowHandle = 0 Then txtAra.Focus()
                Exit Sub
            End If
            If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) Then
                ' Down or PageDown on the last row wraps to the first row.
                If GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then GridView1.FocusedRowHandle = 0 : e.Handled = True
                Exit Sub
            End If
            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
                Exit Sub
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
                Exit Sub
            Else
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter Then Exit Sub
                ' Any other key sends focus back to the search box so typing continues the filter.
                txtAra.Focus()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The editor's first button shows a search icon while the text is empty and a close
            ' icon otherwise.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close
            End If
            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
