' Loads active drivers (rows with EFATSURCALFLAG = 1) from a company-specific EFATSURUCU table
' into a DevExpress grid and, when opened as a picker, hands the chosen driver back to the caller.
' On Load, the saved grid layout and view settings are applied, then SurucuListe fills the grid.
' The constructor flag formdialog decides whether toolbar Bar2 is shown and whether choosing a row
' does anything. A double-click or Enter in picker mode copies the focused row into Result and
' sets DialogResult to OK, so the caller reads Result after ShowDialog returns.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports ObredexCommon
Imports DevExpress.XtraPivotGrid
Public Class FrmListSurucu
    ''' <summary>
    ''' formdialog is stored here so that it is already set when the Load handler and the
    ''' row-selection handler read it.
    ''' </summary>
    Public Sub New(_formdialog)
        InitializeComponent()
        formdialog = _formdialog
    End Sub
    ''' <summary>
    ''' One connection built from the Islemler connection string is shared by every refresh;
    ''' SurucuListe opens it and closes it for each fill.
    ''' </summary>
    Public Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As SqlCommand = New SqlCommand
    Public Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Public Con As New Obredex.Convert
    Public Bekle As Boolean = False
    Dim formdialog As Boolean = False
    ''' <summary>
    ''' Filled only in picker mode, one entry per accepted row, and read by the caller once the
    ''' dialog returns OK.
    ''' </summary>
    Public Result As New List(Of IResult)
    Sub SurucuListe()
        Try
            ' The connection is closed after each fill; a refresh still closes it first if it
            ' was left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()

            Dim cmd As New SqlCommand
            Dim da As New SqlDataAdapter(cmd)
            Dim tb As New DataTable
            cmd.Connection = Baglan
            ' The database name comes from Islemler.SirketName and is joined with "..", so the
            ' table is read from that company's database under its default schema. NOLOCK reads
            ' without waiting on writers' locks, so uncommitted rows can appear.
            cmd.CommandText = "SELECT * FROM " + Islemler.SirketName + "..EFATSURUCU WITH(NOLOCK) WHERE EFATSURCALFLAG = 1"
            ' A new DataTable is filled on every call, so a refresh replaces the grid's data
            ' source instead of adding rows to it.
            da.Fill(tb)
            GridControl1.DataSource = tb

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Closing in Finally means the shared connection is not left open after a fill,
            ' whether it succeeded or failed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    Private Sub FrmListSurucu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim sets As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            sets.EventObject(GridViewSurucuList, Me.Name)
            Dim View As New Obredex.Views.Grid(GridViewSurucuList, BarManager1)
            View.ListeAyar(50, True)
            SurucuListe()
            If formdialog = True Then
                Bar2.Visible = False
            Else
                Bar2.Visible = True
            End If
        Catch ex As Exception
            ' If restoring the layout or view settings fails, the list is still loaded and the
            ' toolbar visibility is still set from formdialog.
            Msg.Hata(ex)
            SurucuListe()
            Bar2.Visible = Not formdialog
        End Try
    End Sub
    Public Class IResult
        Public Property Surucukod As String
        Public Property SurucuAdi As String
        Public Property SurucuSoyadi As String
        Public Property SurucuKimlikNo As String
        Public Property SurucuAracPlaka As String
    End Class
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles, meaning no focused data row or a group or special row, are skipped
            ' so the cell reads below only see real data rows.
            If GridViewSurucuList.FocusedRowHandle >= 0 Then
                ' A DBNull cell turns into an empty string through ToString, so empty columns give
                ' "" rather than an error.
                Dim strSurucuKod As String = GridViewSurucuList.GetFocusedRowCellValue("EFATSURKOD").ToString().Trim
                Dim strSurucuAdi As String = GridViewSurucuList.GetFocusedRowCellValue("EFATSURADI").ToString().Trim
                Dim strSurucuSoyadi As String = GridViewSurucuList.GetFocusedRowCellValue("EFATSURSOYADI").ToString().Trim
                Dim strSurucuKimlikNo As String = GridViewSurucuList.GetFocusedRowCellValue("EFATSURTCKIMLIKNO").ToString().Trim
                Dim strSurucuAracPlaka As String = GridViewSurucuList.GetFocusedRowCellValue("EFATSURARACPLAKA").ToString().Trim
                Dim rowMain As DataRow = GridViewSurucuList.GetDataRow(GridViewSurucuList.FocusedRowHandle)

                ' Outside picker mode, choosing a row has no effect.
                If formdialog = True Then
                    Result.Add(New IResult With {.Surucukod = strSurucuKod.ToString().Trim, .SurucuAdi = strSurucuAdi.ToString().Trim, .SurucuAracPlaka = strSurucuAracPlaka.ToString().Trim, .SurucuSoyadi = strSurucuSoyadi.ToString().Trim, .SurucuKimlikNo = strSurucuKimlikNo.ToString().Trim})
                    Me.DialogResult = DialogResult.OK
                Else

                End If

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export dialog works on the grid view itself, so it exports what the grid
            ' currently shows.
            Using frm As New FrmExport(GridViewSurucuList, "Sürücü Listesi")
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            SurucuListe()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick

    End Sub

    Private Sub btnDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuzenle.ItemClick

    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last one; with 10 rows, focus moves from 0 to 9.
            ' Handled stops the grid from also moving the focus itself.
            If e.KeyCode = Keys.Up Then ' yukarı yön tuşu basıldığında ilgili işlem yapılacak

                If GridViewSurucuList.FocusedRowHandle = 0 Then
                    GridViewSurucuList.FocusedRowHandle = GridViewSurucuList.DataRowCount - 1
                    e.Handled = True
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewSurucuList.FocusedRowHandle = GridViewSurucuList.DataRowCount - 1 Then 'aşağı tuşu basıldığında ilgili işlem yapılacak

                GridViewSurucuList.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then 'herhangi bir satırda ENTER tuşu basıldığında ilgili işlem yapılacak

                ' Enter reuses the double-click handler, so picking a row works the same from the
                ' keyboard as with the mouse.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape closes the form without setting OK, so a caller using this as a dialog
                ' gets no selection.
                Me.Close()
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
