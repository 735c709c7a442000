' Lets the user pick one row from the CARGRUP table of the current company database and hands it
' back to the caller. Load sets up the grid, fills it through List and applies the saved layout,
' and each edit of txtAra reruns List with the new filter. Double-click or Enter copies the
' focused row into Result and sets DialogResult to OK, which closes a modal form, while Escape
' closes without adding anything. Key handlers move focus between txtAra and GridView1, and Up,
' Down and PageDown wrap around the grid's ends.
Imports DevExpress.Utils.Gesture
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Islemler
Public Class FrmListCarGrup
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' One picked row, with every column kept as a string except GrpFlag.
    ''' </summary>
    Public Class IResult
        Public Property GrpKod As String
        Public Property GrpAdı As String
        Public Property GrpAdı2 As String
        Public Property GrpAdı3 As String
        Public Property GrpOzkod As String
        Public Property GrpOzkod2 As String
        Public Property GrpOzkod3 As String
        Public Property GrpOzkod4 As String
        Public Property GrpOzkod5 As String
        Public Property GrpAcikla As String
        Public Property GrpAcikla2 As String
        Public Property GrpAcikla3 As String
        Public Property GrpAcikla4 As String
        Public Property GrpAcikla5 As String
        Public Property GrpUstKod As String
        Public Property GrpFlag As Integer
    End Class

    ''' <summary>
    ''' Callers read this after ShowDialog returns OK. Each confirmed pick appends one item, so a
    ''' form instance shown more than once keeps its earlier picks.
    ''' </summary>
    Public Result As New List(Of IResult)
    Private Sub FrmListCarGrup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim grid As New ObredexCommon.Obredex.Views.Grid(GridView1)
            grid.Indicator()
            List()
            ' The saved layout is looked up by LayoutPath, KulKod and this form's Name.
            Dim saverestore As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            saverestore.EventObject(GridView1, Name)
        Catch ex As Exception
        End Try
    End Sub

    Sub List()
        Try
            ' The filter is a LIKE pattern matched anywhere in the code and name joined by one
            ' space, with '*' turned into '%' and quotes doubled. Empty text lists every row;
            ' typing "12*ab" becomes '%12%ab%'.
            Command.CommandText = "select * from " & SirketName & "..CARGRUP WITH(NOLOCK) " &
                                  "where CARGRPKOD + ' ' + CARGRPADI LIKE '%" & txtAra.Text.Trim.Replace("'", "''").Replace("*", "%") & "%'"
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)
        Catch ex As Exception
            ' Query errors are shown in a message box titled with the form caption, while the
            ' other handlers here ignore exceptions.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using exportData As New FrmExport(GridView1, Text)
                exportData.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, for example a group row or an empty
            ' grid, so nothing is returned.
            If GridView1.FocusedRowHandle >= 0 Then

                Dim selectedRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' Null text columns become empty strings through ToString, and a null
                ' CARGRPCALFLAG becomes 0 before CInt is applied.
                Result.Add(New IResult With {.GrpKod = selectedRow("CARGRPKOD").ToString(),
                                            .GrpAdı = selectedRow("CARGRPADI").ToString(),
                                            .GrpAdı2 = selectedRow("CARGRPADI2").ToString(),
                                            .GrpAdı3 = selectedRow("CARGRPADI3").ToString(),
                                            .GrpOzkod = selectedRow("CARGRPOZKOD1").ToString(),
                                            .GrpOzkod2 = selectedRow("CARGRPOZKOD2").ToString(),
                                            .GrpOzkod3 = selectedRow("CARGRPOZKOD3").ToString(),
                                            .GrpOzkod4 = selectedRow("CARGRPOZKOD4").ToString(),
                                            .GrpOzkod5 = selectedRow("CARGRPOZKOD5").ToString(),
                                            .GrpAcikla = selectedRow("CARGRPACIK1").ToString(),
                                            .GrpAcikla2 = selectedRow("CARGRPACIK2").ToString(),
                                            .GrpAcikla3 = selectedRow("CARGRPACIK3").ToString(),
                                            .GrpAcikla4 = selectedRow("CARGRPACIK4").ToString(),
                                            .GrpAcikla5 = selectedRow("CARGRPACIK5").ToString(),
                                            .GrpUstKod = selectedRow("CARGRPUSTKOD").ToString(),
                                            .GrpFlag = If(IsDBNull(selectedRow("CARGRPCALFLAG")), 0, CInt(selectedRow("CARGRPCALFLAG")))})
                DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last one. With 5 rows, focus goes from handle 0
                ' to 4. Handled stops the grid from also moving focus itself.
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                ' PageUp on the first row hands focus back to txtAra so the filter can be edited.
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click logic, so both confirm the focused row the same
                ' way.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            ElseIf Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The first editor button shows a glyph while the filter is empty and a combo arrow
            ' once it has text.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
            End If
            ' Every change of the text queries the database again.
            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown leaves txtAra for the grid, matching the PageUp path that leads
            ' back.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
