' Lists service records from the company database in a searchable grid, acting either as a picker
' or as a browser depending on the flag given to the constructor. Load binds the grid layout to a
' SaveRestore object and runs List, which checks the listing permission and fills the grid from a
' filtered query. Every edit of the search box runs the query again. Double-click, Enter and the
' edit button all share one selection path: in dialog mode it stores the focused row in Result and
' closes with OK, otherwise it opens that service's card.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Yetki
Imports ObredexCommon.Obredex.Yetki.Controls
Public Class FrmListHizmet

    ''' <summary>
    ''' _FormDialog True makes the form a picker that fills Result and hides Bar2; False makes a
    ''' double-click open the service card instead.
    ''' </summary>
    Public Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub

    ''' <summary>
    ''' Holds one picked row, each value trimmed of surrounding spaces.
    ''' </summary>
    Public class IResult
        public Property HizKod As String
        public Property HizAdi As String
        public Property HizBirim As String
        public Property HizBarkod As String
    End Class
    ''' <summary>
    ''' Filled only in dialog mode, one entry per pick, for the caller to read after ShowDialog
    ''' returns OK.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' Reuses the shared command's connection string; List opens and closes this connection around
    ''' each query.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim FormDialog As Boolean = False
    Dim Msg As New Obredex.Editors.Messages(ApplicationName)
    Dim Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Islemler.Command, MasterName)

    Private Sub frm_hizmet_list_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Binds the grid view's layout to LayoutPath and KulKod under this form's Name before
            ' the first fill.
            Dim Save As New SaveRestore(LayoutPath, KulKod)
            Save.EventObject(GridViewHizList, Name)
            Call List()

            If FormDialog = True Then
                Bar2.Visible = False
            Else
                Bar2.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub List()
        Try
            ' When the listing permission check returns False, the grid keeps whatever it showed
            ' before.
            If Yetki.Hizmet(Obredex.Yetki.Hizmet._Liste, True) = False Then Exit Sub
            ' Closing first keeps Open from failing when an earlier run left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Command As New SqlCommand
            Command.Connection = Baglan
            ' SirketName plus ".." picks the company database, and the search matches anywhere in
            ' the joined code, name and barcode text.
            Command.CommandText = "Select HIZKOD,HIZADI,HIZBIRIM,HIZBARKOD FROM " & SirketName & "..HIZMET WITH (NOLOCK)" & vbCrLf &
                                  "WHERE (HIZKOD +' '+ HIZADI + '' + HIZBARKOD) LIKE '%'+ @Ara +'%'" & vbCrLf &
                                  "ORDER BY HIZKOD,HIZADI,HIZBIRIM"
            ' A typed * becomes a SQL wildcard, so "vida*10" gives the pattern '%vida%10%', while
            ' empty text gives '%%'.
            Command.Parameters.AddWithValue("@Ara", Replace(txtara.Text.Trim, "*", "%") & "")
            Dim Adaptor As New SqlDataAdapter(Command)
            Dim Tablo As New DataTable
            Adaptor.Fill(Tablo)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Each run replaces the grid source with a fresh table.
            GridControl1.DataSource = Tablo
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is picked or opened.
            If Not GridViewHizList.FocusedRowHandle < 0 Then
                Dim HizKod As String = GridViewHizList.GetFocusedRowCellValue("HIZKOD").ToString.Trim
                Dim HizAdi As String = GridViewHizList.GetFocusedRowCellValue("HIZADI").ToString.Trim
                Dim HizBirim As String = GridViewHizList.GetFocusedRowCellValue("HIZBIRIM").ToString.Trim
                Dim HizBarkod As String = GridViewHizList.GetFocusedRowCellValue("HIZBARKOD").ToString.Trim
                
                If FormDialog = True Then
                    Result.Add(New IResult() With {.HizKod = HizKod, .HizAdi = HizAdi, .HizBirim = HizBirim, .HizBarkod = HizBarkod})
                    DialogResult = DialogResult.OK
                Else
                    Dim hizmet As New FrmHizmetKarti
                    ' Loads the existing service by code into the card before showing it modally.
                    hizmet.eski_hizmet(HizKod)
                    hizmet.ShowDialog()
                End If
             End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reruns the whole Load path, layout binding and List, then updates the clear button.
    ''' </summary>
    Private Sub txtara_EditValueChanged(sender As Object, e As EventArgs) Handles txtara.EditValueChanged
        Try
            frm_hizmet_list_Load(sender, e)

            'Buton durumu
            If txtara.Text.Trim = "" Then
                ' The button looks like a combo arrow on empty text and like a delete button once
                ' text is present.
                txtara.Properties.Buttons(0).Kind = ButtonPredefines.Combo
            Else
                txtara.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtara_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtara.ButtonClick
        Try
            ' Setting the text to empty fires the change handlers, which list every row again.
            If txtara.Text.Trim = "" Then Exit Sub
            txtara.Text = ""

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                ' Up on the first row wraps to the last, so with 5 rows handle 0 becomes 4.
                If GridViewHizList.FocusedRowHandle = 0 Then GridViewHizList.FocusedRowHandle = GridViewHizList.DataRowCount - 1

            ElseIf e.KeyCode = Keys.Prior Then
                ' PageUp on the first row hands focus back to the search box.
                If GridViewHizList.FocusedRowHandle = 0 Then
                    txtara.Focus()
                End If

            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridViewHizList.FocusedRowHandle = GridViewHizList.DataRowCount - 1 Then
                ' Down or PageDown on the last row wraps back to the first row.
                GridViewHizList.FocusedRowHandle = 0

            ElseIf e.KeyCode = Keys.Return Then
                ' Enter takes the same selection path as a double-click.
                GridControl1_DoubleClick(sender, e)

            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()

            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Return Then

            Else
                ' Any other key moves focus to the search box so typing goes on there.
                txtara.Focus()

            End If
        Catch ex As Exception


        End Try

    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            'Buton durumu
            If txtara.Text.Trim = "" Then
                txtara.Properties.Buttons(0).Kind = ButtonPredefines.Combo
            Else
                txtara.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            ' TextChanged also lists again, alongside EditValueChanged.
            Call List()

        Catch ex As Exception


        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtara.KeyDown
        Try
            ' Down or PageDown leaves the search box for the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridViewHizList.Focus()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            Call List()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export form receives the grid view and this form's title, and Using disposes it
            ' once its dialog closes.
            Using Export As New FrmExport(GridViewHizList, Me.Text)
                Export.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim hizmet As New FrmHizmetKarti
            hizmet.yeni()
            ' Shown modeless, so this list stays usable while the new card is open.
            hizmet.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            ' Reuses the double-click path, so edit follows FormDialog as well.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
