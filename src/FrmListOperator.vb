' Lists the active rows of TOPERATOR (OPRDURUM=1), filtered by the text in txtAra, and lets the
' user pick one of them. Each change to txtAra reruns List, which builds the query again from the
' current text. Double-click or Enter on a focused row adds an IResultOperator to Result and sets
' DialogResult to OK, which ends a modal ShowDialog. The caller then reads Result. Key handlers
' wrap grid focus between the first and last rows and send other keys back to txtAra.
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports System.Data.SqlClient
Imports ObredexCommon
Public Class FrmListOperator
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Only GridControl1_DoubleClick appends to this list, and nothing here clears it.
    ''' </summary>
    Public Result As New List(Of IResultOperator)


    Private Sub FrmListOperator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Grid As New Obredex.Views.Grid(GridViewListOperator)
            Grid.Indicator()

            List()
            ' This runs after List(), so the grid already holds data when the saved layout is
            ' applied under this form's Name.
            Dim RestoreLayout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            RestoreLayout.EventObject(GridViewListOperator, Name)

            ' Several rows can be selected, but a pick reads only the focused row.
            GridViewListOperator.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            GridViewListOperator.OptionsSelection.MultiSelect = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Sub List()
        Try
            ' The text is trimmed and upper-cased, '*' becomes '%', and quotes are doubled. For
            ' example, "ab*c" becomes 'AB%C', which matches an OPRKOD plus space plus OPRADISOYADI
            ' such as "AB01 XC". Empty text gives '%%', which matches every active row.
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..TOPERATOR WITH(NOLOCK) " & vbCrLf & _
                                            "WHERE  OPRDURUM=1 AND UPPER(OPRKOD) + ' ' + UPPER(OPRADISOYADI) LIKE '%' + '" & txtAra.Text.Trim.ToUpper.Replace("*", "%").Replace("'", "''") & "' + '%' "

            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Export As New FrmExport(GridViewListOperator, Name)
                Export.ShowDialog()
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle is not a data row, so nothing is returned.
            If GridViewListOperator.FocusedRowHandle < 0 Then Exit Sub
            Dim row As DataRow = GridViewListOperator.GetDataRow(GridViewListOperator.FocusedRowHandle)
            ' The OPRPKNO column goes into the OPRPKKOD property.
            Result.Add(New IResultOperator With {.OPRKOD = row.Item("OPRKOD"), .OPRADISOYADI = row.Item("OPRADISOYADI"), _
                                                  .OPRPKKOD = row.Item("OPRPKNO")})

            Me.DialogResult = DialogResult.OK
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row jumps to the last. With 5 rows, handle 0 becomes 4.
                If GridViewListOperator.FocusedRowHandle = 0 Then GridViewListOperator.FocusedRowHandle = GridViewListOperator.DataRowCount - 1 : e.Handled = True

            ElseIf e.KeyCode = Keys.PageUp Then
                If GridViewListOperator.FocusedRowHandle = 0 Then txtAra.Focus()

            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewListOperator.FocusedRowHandle = GridViewListOperator.DataRowCount - 1 Then
                GridViewListOperator.FocusedRowHandle = 0
                e.Handled = True

            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)

            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Only Down or PageDown on a row other than the last reaches this check. Those
                ' keys keep the grid's normal navigation, and every other key moves focus to
                ' txtAra.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then Exit Sub
                txtAra.Focus()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OK
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            ' The query is rerun on every change, including when the button empties the text.
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                GridViewListOperator.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Emptying the text raises TextChanged, which lists all active rows again.
            txtAra.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Holds the three values copied from a picked row.
    ''' </summary>
    Public Class IResultOperator
        Public Property OPRKOD As String
        Public Property OPRADISOYADI As String
        Public Property OPRPKKOD As String

    End Class
End Class
