' Shows a dialog that lists the special codes (OZELKOD rows) for one module and subject, filters
' them as the user types, and hands the chosen code and description back to the caller. The
' constructor stores the module and subject and sets the caption. Load styles the grid, runs the
' first query and restores the saved layout. Each change to the search box re-runs List. A
' double-click or Enter appends the focused row to Result and sets DialogResult to OK, which ends
' the dialog when it was opened with ShowDialog.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Views

Public Class FrmListOzkod
    Inherits XtraForm
    Dim Mdl As ObredexCommon.Obredex.Enums.Moduller
    Dim Konu As Integer
    Public Class IResult
        Public Property OzKod As String
        Public Property OzAciklama As String
    End Class
    ''' <summary>
    ''' The caller reads this after the dialog closes. It gets one entry per selection and this form
    ''' never clears it.
    ''' </summary>
    Public Result As New List(Of IResult)
    Public Sub New(ByVal _Konu As Integer, ByVal _Mdl As ObredexCommon.Obredex.Enums.Moduller)
        InitializeComponent()
        Mdl = _Mdl
        Konu = _Konu
        Dim MdlType As Type
        MdlType = Nothing
        ' The module is matched against integer literals. A module with no case leaves MdlType as
        ' Nothing, which gives the generic caption. For example, module 2 uses the Cari enum to
        ' name subject Konu.
        Select Case Mdl
            Case 1
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Stok)
            Case 2
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Cari)
            Case 3
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Fatura)
            Case 4
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Muhasebe)
            Case 5
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.CekSenet)
            Case 17
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Siparis)
            Case 7
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Uretim)
            Case 39
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Banka)
            Case 38
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Kasa)
            Case 6
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Irsaliye)
            Case 15
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Depo)
            Case 124
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis)
            Case 101
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Teklif)
            Case 1003
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.ObredexTeklif)
            Case 125
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.TeklifServis)
            Case 41
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Hizmet)
            Case 127
                MdlType = GetType(ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Finans)
        End Select
        If MdlType Is Nothing Then
            Me.Text = "Özel Kod Listesi"
        Else
            ' Konu is passed to Enum.Parse as its digits, which Enum.Parse accepts as a numeric
            ' value of the chosen enum.
            Me.Text = New ObredexCommon.Obredex.Convert().EnumToDescriptionStr(CType([Enum].Parse(MdlType, Konu), [Enum])) & " Listesi"
        End If
    End Sub
    Private Sub FrmListOzkod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' List runs before the layout restore, so the grid already has its columns when the
            ' saved layout is applied.
            Dim Style As New ObredexCommon.Obredex.Views.Grid(GridView1)
            Style.Indicator()
            Me.List()
            Dim Setting As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Setting.EventObject(GridView1, Me.Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Sub List()
        Try
            ' The query uses the shared Command object. The search text is matched anywhere in
            ' code, then a space, then the description. A typed * becomes the SQL % wildcard and
            ' single quotes are doubled, so "ab*c" yields LIKE '%ab%c%'.
            ObredexCommon.Islemler.Command.CommandText = "select * from " & ObredexCommon.Islemler.SirketName & "..OZELKOD WITH(NOLOCK) WHERE OZKODMODUL='" & CInt(Mdl) & "' AND OZKODKONU='" & Konu & "' AND OZKODKODU + ' ' + OZKODACIKLAMA LIKE '%' + '" & txtAra.Text.Trim().Replace("*", "%").Replace("'", "''") & "'+'%'"
            ObredexCommon.Obredex.Data.DataFill.View(ObredexCommon.Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Opens the export dialog for this grid. Any error is swallowed.
            Using Frm As New FrmExport(GridView1, Me.Name)
                Frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' The column values are converted implicitly to the String properties.
                Result.Add(New IResult With {.OzKod = Row("OZKODKODU"), .OzAciklama = Row("OZKODACIKLAMA")})
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles keys in the grid. At the first row, Up wraps to the last row and PageUp jumps back
    ''' to the search box. At the last row, Down or PageDown wraps to the first row. Enter selects
    ''' and Escape closes.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                If GridView1.FocusedRowHandle = 0 Then GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 : e.Handled = True
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridView1.FocusedRowHandle = 0 Then txtAra.Focus()
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' The KeyEventArgs is passed as plain EventArgs, which the double-click handler
                ' ignores.
                Call GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then

            Else
                ' Any other key returns focus to the search box, so typing continues the search.
                txtAra.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The box's first button shows a glyph while the box is empty and a clear button
            ' otherwise.
            If txtAra.Text.Trim() = "" Then
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Clear
            End If
            ' Every keystroke queries the database again.
            List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves the user from the search box into the results.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
