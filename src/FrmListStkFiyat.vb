' Shows the price rows stored for one stock code in a grid, filtered live by the search box, and
' lets the user pick one. List builds and runs the query each time the search text changes. A
' double-click or Enter on a data row copies its columns into Result and closes the dialog with
' OK, so the caller should read Result only after ShowDialog returns OK. Keyboard handlers move
' focus between the search box and the grid and wrap the row cursor at both ends.
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon

Public Class FrmListStkFiyat
    Inherits DevExpress.XtraEditors.XtraForm

    Dim StkKod As String
    ''' <summary>
    ''' Each pick appends one entry and nothing clears the list, so it only grows while this form
    ''' instance lives.
    ''' </summary>
    Public Result As New List(Of IResult)
    Public Sub New(_StkKod As String)

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç işlemlerinizi buraya ekleyin.
        StkKod = _StkKod
    End Sub

    Private Sub FrmListStkFiyat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            '*****SATIR NUMARASINI GRİDE EKLİYOR*****
            Dim GridNumarator As Obredex.Views.Grid = New Obredex.Views.Grid(GridView1StkFiyat)
            GridNumarator.Indicator()
            ' Fills the grid before the saved layout for this user and form name is attached.
            Call List()

            Dim ObredexSave As Obredex.Editors.SaveRestore = New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            ObredexSave.EventObject(GridView1StkFiyat, Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub List()
        Try
            ' Keeps rows whose stock code equals StkKod exactly and whose depot code plus a space
            ' plus the price number contains the search text. The description comes from the
            ' price-type table row with the same number. A * typed by the user becomes a SQL %
            ' wildcard and single quotes are doubled, so "01*5" gives LIKE '%01%5%'. An empty box
            ' gives '%%', which matches every row whose joined text is not NULL.
            Islemler.Command.CommandText = "select (SELECT STKFTFIYACK FROM " + Islemler.SirketName + "..STKFIYTIP WITH(NOLOCK) WHERE STKFTFIYNO=STKFIYNO) AS STKFTFIYACK,* from " + Islemler.SirketName + "..STKFIYAT WITH(NOLOCK) 
WHERE STKFIYSTKKOD='" + StkKod.Replace("'", "''") + "' AND STKFIYDEPKOD + ' ' + STKFIYNO LIKE '%' + '" + txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") + "'+'%'"
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Dışarı Aktarma olayı gerçekleşiyor
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try

            Using frmexp As FrmExport = New FrmExport(GridView1StkFiyat, Me.Name)
                frmexp.ShowDialog()
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle is not a data row, so nothing is picked.
            If GridView1StkFiyat.FocusedRowHandle >= 0 Then
                Dim Row As DataRow
                Row = GridView1StkFiyat.GetDataRow(GridView1StkFiyat.FocusedRowHandle)

                ' Each cell is an Object converted to the typed property. A DBNull cell throws
                ' here, the Catch reports it, and the dialog stays open with nothing added.
                Result.Add(New IResult With {
                    .StkFiyDepKod = Row("STKFIYDEPKOD"),
                    .StkFiyNo = Row("STKFIYNO"),
                    .StkFiyItemNo = Row("STKFIYITEMNO"),
                    .StkFiyTut = Row("STKFIYTUTAR"),
                    .StkFiyDovKod = Row("STKFIYDOVKOD"),
                    .StkFiyDovTur = Row("STKFIYDOVTUR"),
                    .StkFiyIskYuz1 = Row("STKFIYISKYUZ1"),
                    .StkFiyIskYuz2 = Row("STKFIYISKYUZ2"),
                    .StkFiyIskYuz3 = Row("STKFIYISKYUZ3"),
                    .StkFiyIskYuz4 = Row("STKFIYISKYUZ4"),
                    .StkFiyIskYuz5 = Row("STKFIYISKYUZ5"),
                    .StkFiyKdvNo = Row("STKFIYKDVNO"),
                    .StkFiyKdvFlag = Row("STKFIYKDVFLAG")
                })

                ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Typed copy of one picked price row, handed back through Result.
    ''' </summary>
    Class IResult
        Public Property StkFiyDepKod As String
        Public Property StkFiyNo As Integer
        Public Property StkFiyItemNo As Integer
        Public Property StkFiyTut As Decimal
        Public Property StkFiyDovKod As String
        Public Property StkFiyDovTur As String
        Public Property StkFiyIskYuz1 As Decimal
        Public Property StkFiyIskYuz2 As Decimal
        Public Property StkFiyIskYuz3 As Decimal
        Public Property StkFiyIskYuz4 As Decimal
        Public Property StkFiyIskYuz5 As Decimal
        Public Property StkFiyKdvNo As Integer
        Public Property StkFiyKdvFlag As Integer
    End Class
    ''' <summary>
    ''' Up on the first row jumps to the last row and Down or PageDown on the last row jumps to the
    ''' first. Setting e.Handled stops the grid from also moving the cursor.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                If GridView1StkFiyat.FocusedRowHandle = 0 Then
                    GridView1StkFiyat.FocusedRowHandle = GridView1StkFiyat.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridView1StkFiyat.FocusedRowHandle = 0 Then
                    ' PageUp on the first row hands focus back to the search box.
                    txtAra.Focus()
                End If
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Then
                If GridView1StkFiyat.FocusedRowHandle = GridView1StkFiyat.DataRowCount - 1 Then
                    GridView1StkFiyat.FocusedRowHandle = 0
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click pick, including its check for a data row.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Any key not handled above sends focus to the search box.
                If Not e.KeyCode = 40 And Not e.KeyCode = 34 And Not e.KeyCode = 38 And Not e.KeyCode = 33 And Not e.KeyCode = 13 Then
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The button shows an ellipsis while the box is empty and a combo arrow once there
                ' is search text.
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Ellipsis
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Combo
            End If
            ' Re-runs the query on every change, so each keystroke costs one database round trip.
            Call List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Keys.Next is PageDown, so PageDown or Down moves focus from the search box into the
            ' grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1StkFiyat.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
