Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data
Imports ObredexCommon
Imports DevExpress.XtraBars.Docking2010
Imports System.Windows.Forms
Imports ObredexResources

''' <summary>
''' Shows a searchable grid of EVRAKNO rows for the module given to the constructor, and returns the
''' chosen row to the caller through the public Result list. Load sets up the grid indicator, fills
''' the grid through List, then wires layout save and restore for the current user. Each change to
''' txtAra runs List again, so the grid is re-queried on every keystroke. Double-click or Enter on a
''' data row copies its columns into an IResult, appends it to Result and sets DialogResult to OK,
''' while Escape closes without adding anything.
''' </summary>
Public Class FrmListEvrakNo

    ''' <summary>
    ''' Set once in the constructor and read by every List call as the EVRNOMODUL filter.
    ''' </summary>
    Dim Mdl As Obredex.Enums.Moduller
    ''' <summary>
    ''' The caller reads this after the dialog returns OK; the form only appends to it and never
    ''' clears it.
    ''' </summary>
    Public Result As New List(Of IResult)
    Sub New(_Mdl As Obredex.Enums.Moduller)
        InitializeComponent()
        Mdl = _Mdl
    End Sub

    Private Sub FrmListEvrakNo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim View As New Obredex.Views.Grid(GridView1)
            View.Indicator()

            Call List()


            'BAŞLANGIÇ-SatırDüzeniKayıtGeri
            Dim KayıtGeri As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            KayıtGeri.EventObject(GridView1, Me.Name)
            'BİTTİ-SatırDüzeniKayıtGeri

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub List()
        Try

            ' The trimmed search text has * turned into % and single quotes doubled, then is
            ' wrapped in % and matched against EVRACIKLAMA and EVRONTAKI joined by a space, so
            ' "a*b" becomes LIKE '%a%b%' and an empty box becomes '%%'.
            Islemler.Command.CommandText = "select * from " & Islemler.SirketName & "..EVRAKNO WITH(NOLOCK) " &
                                           "WHERE EVRNOMODUL='" & Mdl & "' AND EVRACIKLAMA + ' ' + EVRONTAKI LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "'+'%' " &
                                           "ORDER BY EVRSIRANO "
            Obredex.Data.DataFill.View(Islemler.Command, GridControl1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Opens the export dialog on the current grid view; any error is swallowed.
            Using Ftx As New FrmExport(GridView1, Me.Name)
                Ftx.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles are skipped, so only real data rows can be returned.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim NewItem As New IResult
                ' Each column is converted implicitly to its property type; if a conversion
                ' throws, the silent Catch leaves Result unchanged and the dialog open.
                NewItem.EvrAciklama = Row("EVRACIKLAMA")
                NewItem.EvrOnTaki = Row("EVRONTAKI")
                NewItem.EvrNo = Row("EVRNO")
                NewItem.EvrHaneBoy = Row("EVRHANEBOY")
                NewItem.EvrSiraNo = Row("EVRSIRANO")
                Result.Add(NewItem)
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Up Then
                '-------------------------------------------
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                End If
                '-------------------------------------------
            ElseIf e.KeyCode = Keys.PageUp Then
                '-------------------------------------------
                If GridView1.FocusedRowHandle = 0 Then
                    ' PageUp on the first row moves focus back to the search box.
                    txtAra.Focus()
                End If
                '-------------------------------------------
            ElseIf (e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = Keys.PageDown) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                '-------------------------------------------
                GridView1.FocusedRowHandle = 0
                ' Down or PageDown on the last row wraps to the first row.
                e.Handled = True
                '-------------------------------------------
            ElseIf e.KeyCode = Keys.Enter Then
                '-------------------------------------------
                GridControl1_DoubleClick(sender, e)
                '-------------------------------------------
            ElseIf e.KeyCode = Keys.Escape Then
                '-------------------------------------------
                Me.Close()
                '-------------------------------------------
            Else
                ' Any other key moves focus to txtAra so typing starts a search straight from the
                ' grid.
                If Not (e.KeyCode = Keys.Down Or                'Aşağı yön tuşu
                        e.KeyCode = Keys.PageDown Or            'Sayfa Aşağı
                        e.KeyCode = Keys.Up Or                  'Yukarı yön tuşu
                        e.KeyCode = Keys.PageUp Or              'Sayfa Yukarı
                        e.KeyCode = Keys.Enter) Then            'Enter
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The editor button shows its glyph while the box is empty and a Clear button once
                ' there is text.
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear
            End If
            Call List()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down and PageDown hand focus from the search box to the grid, the reverse of the
            ' grid's key routing.
            If e.KeyCode = Keys.Down Or
               e.KeyCode = Keys.PageDown Then
                GridView1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Holds one chosen row; the three Integer properties take EVRNO, EVRHANEBOY and EVRSIRANO.
    ''' </summary>
    Public Class IResult
        Property EvrAciklama As String
        Property EvrOnTaki As String
        Property EvrNo As Integer
        Property EvrHaneBoy As Integer
        Property EvrSiraNo As Integer
    End Class
End Class
