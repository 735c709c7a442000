' Lists exception records from the master database's ISTISNALAR table in a grid, filtered by the
' search box, and, when opened as a picker, hands the chosen row back to the caller. Load restores
' the saved grid layout, sets up the grid, runs Liste, and hides Bar2 in picker mode. Liste
' reopens the shared connection, runs a parameterized LIKE query built from txtAra and binds the
' resulting DataTable to the grid. Double-click, Enter in the grid and the edit button all go
' through GridControl1_DoubleClick, which in picker mode appends the focused row to IResult and
' sets DialogResult to OK.
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmListIstisna
    ''' <summary>
    ''' Built from Islemler's command connection string, and opened and closed around each Liste
    ''' call.
    ''' </summary>
    Public Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Public Con As New Obredex.Convert()
    Public Bekle As Boolean = False
    Private formdialog As Boolean = False
    ''' <summary>
    ''' The caller reads this after ShowDialog returns OK. Each confirmed pick appends one entry,
    ''' and the shown code only ever adds to it.
    ''' </summary>
    Public IResult As New List(Of Result)
    Class Result
        Property IstisnaKodu As String
        Property IstisnaMaddeNo As String
        Property IstisnaAciklama As String
    End Class
    ''' <summary>
    ''' True puts the form in picker mode: the toolbar Bar2 is hidden and a chosen row is returned
    ''' through IResult.
    ''' </summary>
    Public Sub New(_formdialog)
        InitializeComponent()
        formdialog = _formdialog
    End Sub
    Sub Liste()
        Try
            ' Closing first keeps Open from throwing when the connection was left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable

            komut.Connection = Baglan
            ' The three columns are upper-cased and joined with spaces, so one search term can
            ' match any of them. An empty search becomes '%%', which puts no limit on the text.
            komut.CommandText = "SELECT * FROM " & Islemler.MasterName & "..ISTISNALAR WITH(NOLOCK) " & " WHERE UPPER(ISTKOD) + ' ' + UPPER(ISTMADDENO) + ' ' + UPPER(ISTACIKLAMA) LIKE '%' + @Ara + '%'
            ORDER BY ISTKOD "
            ' A * in the search becomes the SQL wildcard, so "KDV*7" searches for %KDV%7%.
            ' Upper-casing both sides makes the match ignore case.
            komut.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%").ToUpper)
            da.Fill(dt)

            GridControl1.DataSource = dt

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' The connection is closed even when the query or Fill throws.
            Baglan.Close()
        End Try

    End Sub
    Private Sub btnKapat_ListSirket_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
           Handles btnKapat_ListSirket.ItemClick

        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
           Handles btnDisaVer.ItemClick

        Try

            Using frm As New FrmExport(GridViewIstisna, "İstisna Listesi")
                frm.ShowDialog()
            End Using

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
           Handles btnYenile.ItemClick
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDuzenle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
           Handles btnDuzenle.ItemClick

        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    Private Sub FrmListIstisna_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim save As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.MasterName)
            save.EventObject(GridViewIstisna, Name)
            Dim liste As New Grid(GridViewIstisna, BarManager1)
            liste.ListeAyar(50, True)
            Me.Liste()
            If formdialog = True Then
                Bar2.Visible = False
            Else
                Bar2.Visible = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try


            ' Up on the first row wraps focus to the last row. Handled stops the grid from also
            ' moving the focus.
            If e.KeyCode = Keys.Up Then
                If GridViewIstisna.FocusedRowHandle = 0 Then
                    GridViewIstisna.FocusedRowHandle = GridViewIstisna.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                ' PageUp on the first row sends focus back to the search box.
                If GridViewIstisna.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewIstisna.FocusedRowHandle = GridViewIstisna.DataRowCount - 1 Then
                GridViewIstisna.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Any other key moves focus to the search box, so typing there starts a new
                ' search.
                If e.KeyCode = Keys.Down Or
                   e.KeyCode = Keys.PageDown Or
                   e.KeyCode = Keys.Up Or
                   e.KeyCode = Keys.PageUp Or
                   e.KeyCode = Keys.Enter Then
                Else
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, and then nothing is picked.
            If GridViewIstisna.FocusedRowHandle >= 0 Then

                Dim IstisnaKodu = GridViewIstisna.GetFocusedRowCellValue("ISTKOD").ToString.Trim
                Dim IstisnaMaddeNo = GridViewIstisna.GetFocusedRowCellValue("ISTMADDENO").ToString.Trim
                Dim IstisnaAciklama = GridViewIstisna.GetFocusedRowCellValue("ISTACIKLAMA").ToString.Trim

                Dim Dr = GridViewIstisna.GetDataRow(GridViewIstisna.FocusedRowHandle)
                If formdialog = True = True Then


                    IResult.Add(New Result With
                      {
                       .IstisnaKodu = IstisnaKodu.ToString.Trim,
                        .IstisnaAciklama = IstisnaAciklama.ToString.Trim,
                        .IstisnaMaddeNo = IstisnaMaddeNo.ToString.Trim
                      })

                    ' Setting DialogResult on a modal form closes it and makes ShowDialog return
                    ' OK.
                    Me.DialogResult = DialogResult.OK

                Else

                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub


    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Only Enter reruns the query, so typing alone does not refresh the grid.
            If e.KeyCode = Keys.Enter Then
                Liste()
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class
