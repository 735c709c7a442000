' Shows rows of the SATPLSKART table from the database named by Islemler.SirketName in a grid,
' filtered by the search box, and returns the row the user picks. Every change to the search text
' runs List again, which rebuilds the query on the shared Islemler.Command and refills the grid. A
' double-click or Enter adds the focused row to Result as an IResult and sets DialogResult to OK.
' Key handlers move focus between the search box and the grid, wrapping at the first and last
' rows.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmListSatici

    ''' <summary>
    ''' Rows are added only on a pick, so the list stays empty if the form is closed with Escape.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' The grid is filled before the saved layout is attached, so the layout meets the real
    ''' columns. If any step throws, a message box is shown and the form stays open.
    ''' </summary>
    Private Sub FrmListSatici_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim vw As New Grid(GridView1)

            vw.Indicator()

            List()

            Dim layout As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            layout.EventObject(GridView1, Me.Name)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The query text is rebuilt on every call and the grid refilled. Code and both titles are
    ''' joined with spaces before matching, so with code "S01" and title "ALI" the search "01 A"
    ''' matches "S01 ALI". Typing "ab*c" gives LIKE '%ab%c%'.
    ''' </summary>
    Sub List()
        Try
            ' Stars become SQL wildcards and quotes are doubled so typed text stays inside the
            ' literal. An empty box lists every row. A NULL in any joined column counts as empty
            ' text, so that row can still match.
            Islemler.Command.CommandText = "select * from " + Islemler.SirketName + "..SATPLSKART WITH(NOLOCK) " &
                                            vbCrLf + "WHERE ISNULL(SATPLSKOD,'') + ' ' + ISNULL(SATPLSUNVAN,'') + ' ' + ISNULL(SATPLSUNVAN2,'') LIKE '%' + '" + txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") + "'+'%'"
            ObredexCommon.Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Any error while exporting is dropped without a message.
    ''' </summary>
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using frm As New FrmExport(GridView1, Me.Name)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle, such as when no row is focused, adds nothing to Result.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' A DBNull value is read as empty text, or as the default zero for the flag.
                Result.Add(New IResult With {.SatKod = dr("SATPLSKOD").ToString.Trim, .SatUnvan1 = dr("SATPLSUNVAN").ToString, .SatUnvan2 = dr("SATPLSUNVAN2").ToString,
                                                .SatUnvan3 = dr("SATPLSUNVAN3").ToString, .SatOzkod1 = dr("SATPLSOZKOD1").ToString, .SatOzkod2 = dr("SATPLSOZKOD2").ToString,
                                                .SatOzkod3 = dr("SATPLSOZKOD3").ToString, .SatOzkod4 = dr("SATPLSOZKOD4").ToString, .SatOzkod5 = dr("SATPLSOZKOD5").ToString,
                                                .SatAcik1 = dr("SATPLSACIK1").ToString, .SatAcik2 = dr("SATPLSACIK2").ToString, .SatAcik3 = dr("SATPLSACIK3").ToString,
                                                .SatAcik4 = dr("SATPLSACIK4").ToString, .SatAcik5 = dr("SATPLSACIK5").ToString, .SatFlag = If(IsDBNull(dr("SATPLSCALFLAG")), 0, CInt(dr("SATPLSCALFLAG"))),
                                                .SatBolum = dr("SATPLSBOLUM").ToString, .SatPozisyon = dr("SATPLSPOZISYON").ToString, .SatGrup = dr("SATPLSPRMGRUP").ToString})
                ' Setting DialogResult closes a form shown with ShowDialog and hands OK back to
                ' the caller.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row jumps to the last row. Handled stops the grid from moving the
            ' focus again.
            If e.KeyCode = Keys.Up Then
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                ' Page Up on the first row sends focus back to the search box.
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter picks the focused row in the same way as a double-click.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each change queries the database again. The button shows the search glyph only while the
    ''' trimmed text is non-empty. Errors are dropped.
    ''' </summary>
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try

            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search
            End If

            List()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or Page Down in the search box moves focus into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then GridView1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Holds one picked row, copied column by column. Text fields come from ToString, and SatFlag
    ''' is 0 when its column is null.
    ''' </summary>
    Public Class IResult
        Public Property SatKod As String
        Public Property SatUnvan1 As String
        Public Property SatUnvan2 As String
        Public Property SatUnvan3 As String
        Public Property SatOzkod1 As String
        Public Property SatOzkod2 As String
        Public Property SatOzkod3 As String
        Public Property SatOzkod4 As String
        Public Property SatOzkod5 As String
        Public Property SatAcik1 As String
        Public Property SatAcik2 As String
        Public Property SatAcik3 As String
        Public Property SatAcik4 As String
        Public Property SatAcik5 As String
        Public Property SatFlag As Integer
        Public Property SatBolum As String
        Public Property SatPozisyon As String
        Public Property SatGrup As String
    End Class


End Class
