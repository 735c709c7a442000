' A picker dialog that lists rows of the CSNPOZTIP table in the current company database, filtered
' by the search box, and hands the chosen row back to its caller. The constructor fills three
' lookup editors with fixed id/name pairs. Load sets up the grid, runs the first query and ties
' the grid layout to the user. Every change to the search text re-runs the query. A double-click
' or Enter on a data row copies that row into Result and sets DialogResult to OK, while the key
' handlers move focus between the search box and the grid.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmListCekSen

    ''' <summary>
    ''' Each pick appends one item and nothing here clears the list, so the caller reads it after
    ''' the dialog returns OK.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' Holds one grid row's fields; the integer properties are 0 when the source column is DBNull.
    ''' </summary>
    Public Class IResult
        Public Property CsnPozKod As String
        Public Property CsnAcikla As String
        Public Property CsnOzkod As String
        Public Property CsnPozTip As Integer
        Public Property CsnMuhKod As String
        Public Property CsnGrpKod As String
        Public Property CsnTip As Integer
        Public Property CsnMfTip As Integer
    End Class
    Sub New()
        InitializeComponent()

        ' Each lookup stores the integer id and shows the name text.
        Dim dt1 As New DataTable
        dt1.Columns.Add("id", GetType(Integer))
        dt1.Columns.Add("name", GetType(String))
        dt1.Rows.Add(1, "1-Giriş")
        dt1.Rows.Add(2, "2-Çıkış")
        dt1.Rows.Add(3, "3-Çıkış İade")
        dt1.Rows.Add(4, "4-Giriş İade")
        dt1.Rows.Add(5, "5-Diğer")
        secPozIslem.DataSource = dt1
        secPozIslem.ValueMember = "id"
        secPozIslem.DisplayMember = "name"

        Dim dt2 As New DataTable
        dt2.Columns.Add("id", GetType(Integer))
        dt2.Columns.Add("name", GetType(String))
        dt2.Rows.Add(1, "1-Çek")
        dt2.Rows.Add(2, "2-Senet")
        secCekSenTip.DataSource = dt2
        secCekSenTip.ValueMember = "id"
        secCekSenTip.DisplayMember = "name"

        Dim dt3 As New DataTable
        dt3.Columns.Add("id", GetType(Integer))
        dt3.Columns.Add("name", GetType(String))
        dt3.Rows.Add(1, "1-Müşteri")
        dt3.Rows.Add(2, "2-Firma")
        secMusteriTip.DataSource = dt3
        secMusteriTip.ValueMember = "id"
        secMusteriTip.DisplayMember = "name"
    End Sub

    Private Sub FrmListCekSen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim _Grid As New ObredexCommon.Obredex.Views.Grid(GridView1)
            _Grid.Indicator()

            List()

            ' The layout is stored under LayoutPath for user KulKod and keyed by this form's Name.
            Dim _SaveRestore As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            _SaveRestore.EventObject(GridView1, Name)
        Catch ex As Exception
        End Try
    End Sub

    Sub List()
        Try
            ' The search text is trimmed, each * becomes the % wildcard and single quotes are
            ' doubled to stay inside the literal. It is matched anywhere in code, description and
            ' ozkod joined by spaces, so "ab*c" gives LIKE '%ab%c%'. Empty text gives '%%', and
            ' because ISNULL keeps the joined text non-null, every row matches.
            Command.CommandText = "select * from " & SirketName & "..CSNPOZTIP with(nolock) where " &
                "ISNULL(CSNPOZKOD,'') + ' ' + ISNULL(CSNPOZACIKLAMA,'') + ' ' + ISNULL(CSNPOZOZKOD,'') LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%' "
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using frm As New FrmExport(GridView1, Name)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' A DBNull field is read as empty text or zero.
                Result.Add(New IResult With {.CsnPozKod = Convert.ToString(dr("CSNPOZKOD")), .CsnAcikla = Convert.ToString(dr("CSNPOZACIKLAMA")), .CsnOzkod = Convert.ToString(dr("CSNPOZOZKOD")), .CsnPozTip = If(IsDBNull(dr("CSNPOZGCTIP")), 0, dr("CSNPOZGCTIP")), .CsnMuhKod = Convert.ToString(dr("CSNPOZMUHKODU")), .CsnGrpKod = Convert.ToString(dr("CSNPOZGRUPKOD")), .CsnTip = If(IsDBNull(dr("CSNPOZCSTIP")), 0, dr("CSNPOZCSTIP")), .CsnMfTip = If(IsDBNull(dr("CSNPOZMFTIP")), 0, dr("CSNPOZMFTIP"))})
                ' Setting DialogResult on a modal form closes it.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last, and Handled stops the grid from moving the
            ' focus again.
            If e.KeyCode = Keys.Up Then
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                ' PageUp on the first row returns focus to the search box.
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter makes the same selection as a double-click.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Navigation keys that did not wrap fall through to here and are left to the grid;
                ' any other key sends focus to the search box so typing goes there.
                If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The first button's kind depends on whether the box is empty.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = 9
            Else
                txtAra.Properties.Buttons(0).Kind = 10
            End If

            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves from the search box into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
