' Lets the user pick a company from the SIRKET table in the master database through a filterable
' grid, then hands the choice back to the caller. The grid is filled when the form loads and again
' on every change to the search box, so it always shows the current filter. Double-click or Enter
' on a row adds that row's fields to Result and closes the dialog with OK. The key handlers move
' focus between the search box and the grid, and wrap row navigation at either end.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data.Execute
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class FrmListSirket
    ''' <summary>
    ''' Callers read the chosen company from here after ShowDialog returns OK; each selection
    ''' appends one entry.
    ''' </summary>
    Public Result As New List(Of IResult)
    Public Class IResult
        Public Property SirketKodu As String
        Public Property SirketDonem As Integer
        Public Property SirketAd As String
        Public Property SirketDB As String
    End Class
    Private Sub FrmListSirket_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call New Grid(GridView1).Indicator()
            List()
            Call New SaveRestore(LayoutPath, KulKod).EventObject(GridView1, MyBase.Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub List()
        Try
            ' Matches the trimmed search text anywhere in code, short name and database name
            ' joined by spaces. A typed asterisk becomes a SQL % wildcard and single quotes are
            ' doubled to stay inside the literal, so "ab*01" gives LIKE '%ab%01%' and empty text
            ' gives '%%', listing every row.
            Command.CommandText = "select * from " & MasterName & "..SIRKET " &
                                  "WHERE SIRKOD + ' ' + SIRKISAADI + ' ' + SIRDBNAME LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%'"
            DataFill.View(Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Frm As New FrmExport(GridView1, MyBase.Name)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles are not data rows, so nothing is returned for them.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Result.Add(New IResult With {.SirketKodu = Row.Item("SIRKOD"), .SirketDonem = Row.Item("SIRDONEM"), .SirketAd = Row.Item("SIRKISAADI"), .SirketDB = Row.Item("SIRDBNAME")})
                ' Setting DialogResult on a modal form closes it, so ShowDialog returns OK to the
                ' caller.
                MyBase.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last data row; Handled stops the grid from also
                ' moving focus.
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                ' PageUp on the first row sends focus back to the search box.
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click selection path.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                MyBase.Close()
            Else
                ' Navigation keys not handled above are left to the grid; any other key moves
                ' focus to the search box so typing continues there.
                If e.KeyCode = Keys.Down Or
                    e.KeyCode = Keys.Next Or
                    e.KeyCode = Keys.Up Or
                    e.KeyCode = Keys.Prior Or
                    e.KeyCode = Keys.Enter Then

                Else
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The first editor button shows a glyph while the box is empty and becomes a delete
            ' button once text is entered.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            ' Every text change re-runs the database query.
            List()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves focus into the grid, the reverse of PageUp on the grid's
            ' first row.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
