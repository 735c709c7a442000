' Shows rows of the CARFIYAT table from the current company database in a grid and lets the user
' pick one. The list is filtered live from the search box. The constructor fills two lookup combos
' from fixed tables. Load sets up the grid, runs List and then attaches the saved layout. A double
' click or Enter on a data row copies that row into a new IResult, appends it to Result and sets
' DialogResult to OK, where a caller can read it. Key handlers wrap focus between the first and
' last rows and pass focus between the grid and the search box.
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors.Filtering.Templates
Imports System.Net.Mime.MediaTypeNames
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports DevExpress.Utils.MVVM
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Views


Public Class FrmListCarFiyat
    ''' <summary>
    ''' Holds one selected price row. Each property is filled from the CARFIY column of the same
    ''' meaning in the double-click handler.
    ''' </summary>
    Public Class IResult
        Public Property FiyKod As String
        Public Property FiyAd As String

        Public Property FiyAciklama As String
        Public Property FiyItemNo As Integer
        Public Property FiyStkTip As Integer
        Public Property FiyStkKod As String
        Public Property FiyDepKod As String
        Public Property FiyBasMiktar As Decimal
        Public Property FiyBitMiktar As Decimal
        Public Property FiyNo As String
        Public Property FiyTutar As Decimal
        Public Property FiyDovKod As String
        Public Property FiyDovTur As String
        Public Property FiyIskYuz1 As Decimal
        Public Property FiyIskYuz2 As Decimal
        Public Property FiyIskYuz3 As Decimal
        Public Property FiyIskYuz4 As Decimal
        Public Property FiyIskYuz5 As Decimal
        Public Property FiyKdvNo As String
        Public Property FiyKdvFlag As String

    End Class

    ''' <summary>
    ''' Gets one entry per selection and is not cleared anywhere in this form, so repeated
    ''' selections while the form stays open accumulate.
    ''' </summary>
    Public Result As New List(Of IResult)
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' The id column is the ValueMember, so the combo's value is the leading number of the
        ' label, for example 3 for "3-Stok Paketi".
        Dim tbl As New DataTable
        tbl.Columns.Add("id", GetType(Int32))
        tbl.Columns.Add("name", GetType(String))
        tbl.Rows.Add(1, "1-Stok Kartı")
        tbl.Rows.Add(2, "2-Stok Grubu")
        tbl.Rows.Add(3, "3-Stok Paketi")
        tbl.Rows.Add(4, "4-Ürün Paketi")
        tbl.Rows.Add(5, "5-Hizmet Kartı")

        secKartTip.DataSource = tbl
        secKartTip.ValueMember = "id"
        secKartTip.DisplayMember = "name"

        Dim tbl2 As New DataTable
        tbl2.Columns.Add("id", GetType(Int32))
        tbl2.Columns.Add("name", GetType(String))
        tbl2.Rows.Add(1, "1-Ürün Kartı")
        tbl2.Rows.Add(2, "2-Ürün Grubu")
        tbl2.Rows.Add(3, "3-Fiyat")

        secKartKod.DataSource = tbl2
        secKartKod.ValueMember = "id"
        secKartKod.DisplayMember = "name"

    End Sub

    Private Sub FrmListCarFiyat_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Dim gridView = New Grid(GridViewCarFiyList)
            gridView.Indicator()


            List()

            Dim saveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            saveRestore.EventObject(GridViewCarFiyList, Name)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub List()
        Try
            ' The search text is trimmed, each asterisk becomes a SQL % wildcard and single quotes
            ' are doubled, then the result is wrapped in % and matched against code, name and
            ' description joined with spaces. For example "ab*c" becomes LIKE '%' + 'ab%c' + '%',
            ' which matches any joined text containing "ab" followed later by "c". Empty text
            ' becomes '%%'.
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..CARFIYAT WITH(NOLOCK) WHERE CARFIYKOD + ' ' + CARFIYADI + ' ' + CARFIYACIKLAMA LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%'"
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using frm As New FrmExport(GridViewCarFiyList, Name)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try

            ' Negative handles are not data rows, so nothing is returned unless a real row is
            ' focused.
            If GridViewCarFiyList.FocusedRowHandle >= 0 Then

                Dim row As DataRow = GridViewCarFiyList.GetDataRow(GridViewCarFiyList.FocusedRowHandle)

                Result.Add(New IResult() With {.FiyKod = row("CARFIYKOD"), .FiyAd = row("CARFIYADI"), .FiyAciklama = row("CARFIYACIKLAMA"), .FiyItemNo = row("CARFIYITEMNO"), .FiyStkTip = row("CARFIYSTKTIP"), .FiyStkKod = row("CARFIYSTKKOD"), .FiyDepKod = row("CARFIYDEPKOD"), .FiyBasMiktar = row("CARFIYBASMIKTAR"), .FiyBitMiktar = row("CARFIYBITMIKTAR"), .FiyNo = row("CARFIYNO"), .FiyTutar = row("CARFIYTUTAR"), .FiyDovKod = row("CARFIYDOVKOD"), .FiyDovTur = row("CARFIYDOVTUR"), .FiyIskYuz1 = row("CARFIYISKYUZ1"), .FiyIskYuz2 = row("CARFIYISKYUZ2"), .FiyIskYuz3 = row("CARFIYISKYUZ3"), .FiyIskYuz4 = row("CARFIYISKYUZ4"), .FiyIskYuz5 = row("CARFIYISKYUZ5"), .FiyKdvNo = row("CARFIYKDVNO"), .FiyKdvFlag = row("CARFIYKDVFLAG")})
                ' Setting DialogResult to OK closes the form when it is shown modally.
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row jumps to the last row. Marking the key handled stops the grid
            ' from also moving.
            If e.KeyCode = Keys.Up Then
                If GridViewCarFiyList.FocusedRowHandle = 0 Then
                    GridViewCarFiyList.FocusedRowHandle = GridViewCarFiyList.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                If GridViewCarFiyList.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewCarFiyList.FocusedRowHandle = GridViewCarFiyList.DataRowCount - 1 Then
                GridViewCarFiyList.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click selection path.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Close()
            Else
                ' Down and Page Down away from the last row reach here and are left to the grid.
                ' Any other key moves focus to the search box so typing keeps filtering.
                If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                    txtAra.Focus()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' Button 0 shows a plain glyph while the box is empty and a delete icon otherwise. The
            ' query then reruns on every change.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or Page Down leaves the search box for the grid, mirroring the grid's Page Up
            ' return.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewCarFiyList.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
