''' <summary>
''' A lookup dialog that lists stock price types from the company database table, filtered by the
''' search box text and by an optional buy/sell type fixed at construction. Each change to the
''' search text requeries the grid through List. Keyboard handlers move focus between the search box
''' and the grid, and wrap the grid at either end. Enter or a double-click on a row adds that row's
''' values to Result and closes the dialog with OK, so the caller reads Result after the dialog
''' returns.
''' </summary>
Public Class FrmListStkFiyatTip
    Public Sub New()
        InitializeComponent()
        ' With no argument, the type filter is Tumu, so no type restriction is applied.
        Me._FiyTip = FrmListStkFiyatTip.FiyTip.Tumu
    End Sub
    Public Sub New(ByVal _FiyatGcFlag As FiyTip)
        InitializeComponent()
        Me._FiyTip = _FiyatGcFlag
    End Sub
    ''' <summary>
    ''' This list only grows. One Result object is kept for the form's whole lifetime.
    ''' </summary>
    Public Result As New List(Of IResult)
    Private _FiyTip As FiyTip
    Public Class IResult
        Public Property FiyNo As Integer
        Public Property FiyAdi As String
        Public Property FiyAciklama As String
        Public Property FiyTip As Integer
        Public Property FiyDovKod As String
        Public Property FiyDovTur As String
        Public Property FiyIskYuz1 As Decimal
        Public Property FiyIskYuz2 As Decimal
        Public Property FiyIskYuz3 As Decimal
        Public Property FiyIskYuz4 As Decimal
        Public Property FiyIskYuz5 As Decimal
        Public Property FiyKdvNo As Integer
        Public Property FiyKdvFlag As Integer
    End Class
    ''' <summary>
    ''' The members take 0, 1 and 2 in order. Alis and Satis are compared directly with the
    ''' STKFTFIYTIPI column.
    ''' </summary>
    Public Enum FiyTip
        Tumu
        Alis
        Satis
    End Enum
    Private Sub FrmListStkFiyatTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim GridView1 As New ObredexCommon.Obredex.Views.Grid(Me.GridView1)
            GridView1.Indicator()
            List()
            ' Layout saving is attached only after the first fill. It is keyed by the form's name
            ' together with the layout path and user code.
            Dim SaveRestore As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            SaveRestore.EventObject(Me.GridView1, Me.Name)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub List()
        Try
            ' The search box text becomes a LIKE pattern around the name and description joined by
            ' a space. For example, "a*b" becomes '%a%b%', and an empty box gives '%%'. For Tumu
            ' the type column is compared with itself, which matches every row except those with a
            ' NULL type.
            ObredexCommon.Islemler.Command.CommandText = "select * from " & ObredexCommon.Islemler.SirketName &
                                           "..STKFIYTIP WITH(NOLOCK)" & vbCrLf &
                                           "WHERE STKFTFIYADI + ' ' + STKFTFIYACK LIKE '%' + '" & Me.txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%' " & vbCrLf &
                                           "and STKFTFIYTIPI=" & If(Me._FiyTip = FiyTip.Tumu, "STKFTFIYTIPI", Me._FiyTip) & ""
            ObredexCommon.Obredex.Data.DataFill.View(ObredexCommon.Islemler.Command, Me.GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using frm As New FrmExport(Me.GridView1, Me.Name)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Me.GridView1.FocusedRowHandle < 0 Then Exit Sub
            Dim r As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
            ' A NULL column fails its conversion. The exception is reported, nothing is added and
            ' the dialog stays open.
            Me.Result.Add(New IResult With {.FiyNo = r("STKFTFIYNO"),
                          .FiyAdi = r("STKFTFIYADI"),
                          .FiyAciklama = r("STKFTFIYACK"),
                          .FiyTip = r("STKFTFIYTIPI"),
                          .FiyDovKod = r("STKFTFIYDOVKOD"),
                          .FiyDovTur = r("STKFTFIYDOVTUR"),
                          .FiyIskYuz1 = r("STKFTFIYISKYUZ1"),
                          .FiyIskYuz2 = r("STKFTFIYISKYUZ2"),
                          .FiyIskYuz3 = r("STKFTFIYISKYUZ3"),
                          .FiyIskYuz4 = r("STKFTFIYISKYUZ4"),
                          .FiyIskYuz5 = r("STKFTFIYISKYUZ5"),
                          .FiyKdvNo = r("STKFTFIYKDVNO"),
                          .FiyKdvFlag = r("STKFTFIYKDVFLAG")
                          })
            ' Setting DialogResult on a form shown modally closes it, and the caller then reads
            ' the row just added.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last row. Handled stops the grid from applying
                ' its own Up afterwards.
                If Me.GridView1.FocusedRowHandle = 0 Then Me.GridView1.FocusedRowHandle = Me.GridView1.DataRowCount - 1 : e.Handled = True
            ElseIf e.KeyCode = Keys.Prior Then
                ' PageUp on the first row hands focus back to the search box.
                If Me.GridView1.FocusedRowHandle = 0 Then Me.txtAra.Focus()
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And Me.GridView1.FocusedRowHandle = Me.GridView1.DataRowCount - 1 Then
                Me.GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Return Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Return) Then
                Me.txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' An empty box shows a Close button and a non-empty box shows a Delete button. The
            ' grid is requeried on every keystroke.
            If Me.txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            End If
            List()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown moves from the search box into the results grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                Me.GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
