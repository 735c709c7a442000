' Lets the user search the MASRAFMER table of the current company database and pick one row from
' it. Every change to txtAra reruns List, which fills GridControl1 with the rows whose code and
' first two names contain the typed text. A double-click or Enter in the grid copies the focused
' row into an IResult, appends it to Result and closes the dialog with OK. Arrow and page keys
' move focus between the search box and the grid, and wrap between the grid's first and last rows.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports System.Windows.Forms
Public Class FrmListMasMer

    ''' <summary>
    ''' Holds one picked row; each property takes the column with the same stem, e.g. MasMerAd1
    ''' comes from MASMERADI1.
    ''' </summary>
    Public Class IResult
        Public Property MasMerKod() As String
        Public Property MasMerAd1() As String
        Public Property MasMerAd2() As String
        Public Property MasMerAd3() As String
        Public Property MasMerAcik1() As String
        Public Property MasMerAcik2() As String
        Public Property MasMerAcik3() As String
        Public Property MasMerAcik4() As String
        Public Property MasMerAcik5() As String
        Public Property MasMerOzkod1() As String
        Public Property MasMerOzkod2() As String
        Public Property MasMerOzkod3() As String
        Public Property MasMerOzkod4() As String
        Public Property MasMerOzkod5() As String
    End Class


    ''' <summary>
    ''' Only the double-click handler adds to this list; the caller reads it after the dialog
    ''' returns OK.
    ''' </summary>
    Public Result As New List(Of IResult)

    Private Sub FrmListMasMer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim _GridIndicator As New ObredexCommon.Obredex.Views.Grid(GridView1) : _GridIndicator.Indicator()
            Call List()
            ' The saved grid layout is keyed by the user code in Islemler.KulKod and by this
            ' form's Name.
            Dim _GridLayout As New SaveRestore(ObredexCommon.Islemler.LayoutPath, Islemler.KulKod)
            _GridLayout.EventObject(GridView1, Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub List()
        Try
            ' Stars in the search text become SQL wildcards and single quotes are doubled before
            ' the text goes inside the LIKE literal, which is wrapped in % on both sides. For
            ' example, typing ab*c matches any row whose "code name1 name2" string contains ab,
            ' then anything, then c.
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..MASRAFMER WITH(NOLOCK) WHERE MASMERKOD + ' ' + MASMERADI1 + ' ' + MASMERADI2 LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%' ORDER BY MASMERKOD"
            DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using _disaAktar As New FrmExport(GridView1, Name)
                _disaAktar.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim pr As New IResult
            ' If a column holds DBNull, the conversion to String throws and the empty Catch leaves
            ' Result and DialogResult unchanged.
            pr.MasMerKod = dr("MASMERKOD")
            pr.MasMerAd1 = dr("MASMERADI1")
            pr.MasMerAd2 = dr("MASMERADI2")
            pr.MasMerAd3 = dr("MASMERADI3")
            pr.MasMerAcik1 = dr("MASMERACIK1")
            pr.MasMerAcik2 = dr("MASMERACIK2")
            pr.MasMerAcik3 = dr("MASMERACIK3")
            pr.MasMerAcik4 = dr("MASMERACIK4")
            pr.MasMerAcik5 = dr("MASMERACIK5")
            pr.MasMerOzkod1 = dr("MASMEROZKOD1")
            pr.MasMerOzkod2 = dr("MASMEROZKOD2")
            pr.MasMerOzkod3 = dr("MASMEROZKOD3")
            pr.MasMerOzkod4 = dr("MASMEROZKOD4")
            pr.MasMerOzkod5 = dr("MASMEROZKOD5")
            Result.Add(pr)
            ' Setting DialogResult on a modally shown form closes it.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row jumps to the last row. The text after the colon is still
                ' part of the single-line If, so the key is marked handled only when this wrap
                ' happens.
                If GridView1.FocusedRowHandle = 0 Then GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 : e.Handled = True
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridView1.FocusedRowHandle = 0 Then txtAra.Focus()
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter picks the row the same way a double-click does.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Any other key sends focus back to the search box, so typing continues the
                ' search.
                If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter) Then txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The first button shows a search glyph while the box is empty and a close glyph
            ' otherwise.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close
            End If
            Call List()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves focus from the search box into the grid.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then GridView1.Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
