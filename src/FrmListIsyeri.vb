' Lists rows of the ISYKART table in the database named by SirketName, filtered by the search box
' and ordered by code. The form works in one of two modes fixed at construction: as a dialog,
' choosing a row copies it into Result and closes with OK; otherwise it opens FrmTanIsyeri for
' that row's code. Every change to txtAra reruns List(), and the key handlers move focus between
' the search box and the grid, wrapping at either end of the list.
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit.SpellChecker
Imports ObredexCommon
Imports ObredexCommon.Islemler

Public Class FrmListIsyeri
    ''' <summary>
    ''' Set only by the constructor; Load uses it to show or hide Bar4, and the double-click handler
    ''' uses it to choose between returning a row and opening the edit form.
    ''' </summary>
    Dim FormDialog As Boolean = False
    Public Baglan As SqlConnection = New SqlConnection(Command.Connection.ConnectionString)
    Public komut As SqlCommand = New SqlCommand
    Public Msg As New Obredex.Editors.Messages(ApplicationName)
    Public Con As New Obredex.Convert
    Public Bekle As Boolean = False
    ''' <summary>
    ''' Gains one entry per confirmed choice in dialog mode and is not cleared here, so it keeps any
    ''' earlier entries.
    ''' </summary>
    Public Result As List(Of IResult) = New List(Of IResult)
    ''' <summary>
    ''' The double-click handler fills every property except ISYSICILNO, ISYMUKELSEKLI, ISYHUKUKIYAP
    ''' and ISYVERGIHESAPNO, which stay Nothing.
    ''' </summary>
    Public Class IResult

        Public Property ISYKOD As String
        Public Property ISYUNVAN As String
        Public Property ISYSICILNO As String
        Public Property ISYYETKILI As String
        Public Property ISYILILCE As String
        Public Property ISYSIRKETTURU As String
        Public Property ISYACIK2 As String
        Public Property ISYFAALTURU As String
        Public Property ISYMUKELSEKLI As String
        Public Property ISYHUKUKIYAP As String
        Public Property ISYVERGIHESAPNO As String
        Public Property ISYACIK1 As String
        ''' <summary>
        ''' Filled from the ISYSEVNO column, so a non-numeric or NULL value fails on conversion.
        ''' </summary>
        Public Property ISYSEVNO As Integer
        Public Property ISYOZKOD1 As String
        Public Property ISYOZKOD2 As String
        Public Property ISYOZKOD3 As String
        Public Property ISYOZKOD4 As String
        Public Property ISYOZKOD5 As String
    End Class
    Sub List()

        ' A failure here is reported; the grid keeps whatever it showed before.
        Try
            ' The filter runs against code, a space and title joined together, so one search can
            ' span both, e.g. "001 Mer". A NULL title is treated as empty, so such a row still
            ' matches.
            Command.CommandText = "select * from " & SirketName & "..ISYKART WITH(NOLOCK) " _
                   & "WHERE ISYKOD + ' ' + ISNULL(ISYUNVAN, '') LIKE '%' + @Ara + '%' " _
                   & "ORDER BY ISYKOD"
            ' Command is a shared object, so its parameters are cleared before @Ara is added and
            ' again after the fill, unless the fill throws.
            Command.Parameters.Clear()
            ' The text is trimmed and each "*" becomes "%", so the user can type wildcards; e.g.
            ' "A*B" ends up as LIKE '%A%B%'. Blank text gives '%%', which lists every row whose
            ' code is not NULL.
            Command.Parameters.AddWithValue("@Ara", txtAra.Text.Trim().Replace("*", "%"))
            Obredex.Data.DataFill.View(Command, GridControl1)
            Command.Parameters.Clear()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub New(ByVal _FormDialog As Boolean)

        InitializeComponent()
        FormDialog = _FormDialog
    End Sub
    Private Sub FrmListIsyeri_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' In dialog mode Bar4 is hidden, leaving selection by double-click or Enter.
            If FormDialog = True Then
                Bar4.Visible = False
            Else
                Bar4.Visible = True
            End If

            ' The grid is filled before the layout and list settings are applied to its view.
            List()

            Dim save As New Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            save.EventObject(GridViewIsyeriList, Name)

            Dim grid As New Obredex.Views.Grid(GridViewIsyeriList, BarManager1)
            grid.ListeAyar(50, True)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick

        Try

            ' A negative handle means no data row is focused, so nothing is chosen or opened.
            If GridViewIsyeriList.FocusedRowHandle >= 0 Then

                If FormDialog = True Then

                    ' A NULL in any of these columns makes the String conversion throw. The catch
                    ' below reports it; nothing is added and the dialog stays open.
                    Dim DRow = GridViewIsyeriList.GetDataRow(GridViewIsyeriList.FocusedRowHandle)
                    Result.Add(New IResult With {
                        .ISYKOD = DRow.Item("ISYKOD"),
                        .ISYUNVAN = DRow.Item("ISYUNVAN"),
                        .ISYYETKILI = DRow.Item("ISYYETKILI"),
                        .ISYILILCE = DRow.Item("ISYILILCE"),
                        .ISYSIRKETTURU = DRow.Item("ISYSIRKETTURU"),
                        .ISYFAALTURU = DRow.Item("ISYFAALTURU"),
                        .ISYACIK1 = DRow.Item("ISYACIK1"),
                        .ISYACIK2 = DRow.Item("ISYACIK2"),
                        .ISYSEVNO = DRow.Item("ISYSEVNO"),
                        .ISYOZKOD1 = DRow.Item("ISYOZKOD1"),
                        .ISYOZKOD2 = DRow.Item("ISYOZKOD2"),
                        .ISYOZKOD3 = DRow.Item("ISYOZKOD3"),
                        .ISYOZKOD4 = DRow.Item("ISYOZKOD4"),
                        .ISYOZKOD5 = DRow.Item("ISYOZKOD5")
                    })
                    ' Setting DialogResult on a form shown with ShowDialog closes it, so the
                    ' caller can then read Result.
                    DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim node As New FrmTanIsyeri
                    ' The code is trimmed before being handed to eski, since the cell value may
                    ' carry padding.
                    node.eski(GridViewIsyeriList.GetFocusedRowCellValue("ISYKOD").ToString.Trim)
                    node.Show()
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles both KeyDown and EditorKeyDown. 38 is Up, 33 PageUp, 40 Down, 34 PageDown, 13 Enter
    ''' and 27 Escape.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try

            ' Up on the first row wraps to the last row, and e.Handled stops the grid from moving
            ' the focus again.
            If e.KeyCode = 38 Then
                If GridViewIsyeriList.FocusedRowHandle = 0 Then
                    GridViewIsyeriList.FocusedRowHandle = GridViewIsyeriList.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = 33 Then
                ' PageUp on the first row returns focus to the search box.
                If GridViewIsyeriList.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = 40 Or e.KeyCode = 34) And GridViewIsyeriList.FocusedRowHandle = GridViewIsyeriList.DataRowCount - 1 Then
                GridViewIsyeriList.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = 13 Then
                ' Enter behaves like a double-click; the event arguments are not read there.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = 27 Then
                Me.Close()
            ElseIf e.KeyCode = 40 Or e.KeyCode = 34 Or e.KeyCode = 38 Or e.KeyCode = 33 Or e.KeyCode = 13 Then

            Else
                ' Any other key sends focus to the search box, so typing in the grid carries on
                ' the search.
                txtAra.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged

        Try

            ' Blank text shows the plain glyph button; any text switches it to a Close button.
            If txtAra.Text.Trim() = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close
            End If

            List()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try

            ' Down or PageDown in the search box moves focus into the grid, the counterpart of
            ' PageUp on the grid's first row.
            If e.KeyCode = 34 Or e.KeyCode = 40 Then
                GridViewIsyeriList.Focus()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick

        Try
            Dim Node As New FrmTanIsyeri
            Node.Show()
            ' yenisube is called after Show, on an already visible form.
            Node.yenisube()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            ' Edit reuses the double-click path, so in dialog mode it chooses the row instead of
            ' opening it.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            List()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try

            ' The export form is modal and is disposed when the Using block ends.
            Using export As New FrmExport(GridViewIsyeriList, "İşyeri Listesi")
                export.ShowDialog()
            End Using

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
