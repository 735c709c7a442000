' Shows the TEVKIFAT table of the database named by Islemler.MasterName in a DevExpress grid,
' either as an editable list or as a read-only picker, chosen by the Tip passed to the
' constructor. Liste fills the grid from the search box filter and runs at load and on every
' change of the search text. In Tanim mode the save button deletes the rows matching the current
' search and inserts the grid rows again, all inside one transaction on the shared connection. In
' Liste mode a double-click or Enter copies the focused row into Result and ends the dialog with
' OK, so a caller reads Result after ShowDialog.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Public Class FrmListTevkifat
    ''' <summary>
    ''' One connection field is shared by the query in Liste and by the save, which opens and closes
    ''' it explicitly around its transaction.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Messages
    ''' <summary>
    ''' Typed copy of one picked TEVKIFAT row, built only by the double-click handler.
    ''' </summary>
    Public Class IResult
        Public Property No As Integer
        Public Property Aciklama As String
        Public Property Carpan As Double
        Public Property Bolen As Double
        Public Property TevKod As String
        Public Property DetayAciklama As String
    End Class
    ''' <summary>
    ''' Tanim makes the grid editable with a new-item row and a visible save button; Liste makes it
    ''' read-only and enables row picking.
    ''' </summary>
    Enum Tip
        Tanim
        Liste
    End Enum
    ''' <summary>
    ''' Filled only in Liste mode; each pick appends, so the list can hold several rows if the form
    ''' stays open.
    ''' </summary>
    Public Result As New List(Of IResult)
    Private _tip As Tip
    Private convert As New ObredexCommon.Obredex.Convert
    Public Sub New(ByVal __Tip As FrmListTevkifat.Tip)

        ' Bu çağrı Tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra gerekli olan bildirimleri ekleyin.
        _tip = __Tip
    End Sub
    Private Sub BaslikTanLoad(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Grid layout save and restore is wired up before the view settings below are applied.
            Dim Save As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            Save.EventObject(GridView1, Name)
            Dim View As New ObredexCommon.Obredex.Views.Grid(GridView1, BarManager1)
            View.Indicator()
            ' The grid is filled before the mode settings, so both modes start with the unfiltered
            ' list while the search box is empty.
            Liste()
            If _tip = Tip.Liste Then
                GridView1.OptionsBehavior.Editable = False
                BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                GridView1.OptionsView.NewItemRowPosition = NewItemRowPosition.None
                View.ListeAyar(50, False)
            Else
                GridView1.OptionsBehavior.Editable = True
                BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                GridView1.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
                View.VeriListeAyar(50)
                View.EditSettings()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub Liste()
        Try
            ' The four columns are concatenated and matched by one pattern, and NOLOCK lets the
            ' read proceed without waiting on locks held by other writers.
            Dim Command As New SqlClient.SqlCommand("SELECT * FROM " & Islemler.MasterName & "..TEVKIFAT WITH(NOLOCK)
WHERE TEVACIKLAMA + '' + TEVDETAYACK + '' + TEVKOD + '' + cast(TEVNO as varchar) LIKE '%' + @Ara + '%'", Baglan)
            ' A star in the search text works as a wildcard: "KDV*5" becomes "KDV%5", so the
            ' filter is LIKE '%KDV%5%'. An empty box gives '%%', which applies no text filter.
            Command.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%"))
            GridControl1.DataSource = DataFill.Datatable(Command)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form from the form itself, the group, the grid or an open cell editor.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown, GroupControl1.KeyDown, GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If _tip = Tip.Tanim Then
                ' Changing the focused column and row first moves focus off the cell being edited,
                ' so its typed value reaches the grid rows before they are read below.
                GridView1.FocusedColumn = GridView1.Columns("TEVKOD")
                GridView1.FocusedRowHandle = -1
                If Msg.Sor(Msg.AskSave, False) = System.Windows.Forms.DialogResult.OK Then
                    ' Opening an already open SqlConnection throws, so the shared connection is
                    ' closed first if a previous step left it open.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim Command As New SqlCommand
                    Command.Connection = Baglan
                    Dim transaction As SqlTransaction = Baglan.BeginTransaction()
                    Command.Transaction = transaction
                    ' A timeout of zero lets the delete and inserts run without a time limit.
                    Command.CommandTimeout = 0
                    Try
                        ' Saving replaces the listed rows. Every row matching the current search is
                        ' deleted, and only the grid rows that pass the check below are inserted again. The delete and
                        ' inserts share one transaction, so any failure rolls back to the old
                        ' contents.
                        Command.CommandText = "DELETE FROM  " & Islemler.MasterName & "..TEVKIFAT"
                        ' With an empty search no WHERE is added, so the whole table is deleted;
                        ' this matches Liste, which then shows every row.
                        If txtAra.Text.Trim <> "" Then
                            Command.CommandText &= " WHERE TEVACIKLAMA + '' + TEVDETAYACK + '' + TEVKOD + '' + cast(TEVNO as varchar) LIKE '%' + @Ara + '%'"
                            Command.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%"))
                        End If
                        Command.ExecuteNonQuery()
                        ' Handles 0 to DataRowCount - 1 are the data rows; the new-item row at the
                        ' bottom is not counted.
                        For k = 0 To GridView1.DataRowCount - 1
                            Dim No As String = GridView1.GetRowCellValue(k, "TEVNO").ToString.Trim
                            Dim TEVACIKLAMA As String = GridView1.GetRowCellValue(k, "TEVACIKLAMA").ToString.Trim
                            ' A multiplier or divisor cell that cannot convert to Double throws,
                            ' which lands in the catch below and rolls back the whole save, delete
                            ' included.
                            Dim TEVCARPAN As Double = GridView1.GetRowCellValue(k, "TEVCARPAN").ToString.Trim
                            Dim TEVBOLEN As Double = GridView1.GetRowCellValue(k, "TEVBOLEN").ToString.Trim
                            Dim TEVKOD As String = GridView1.GetRowCellValue(k, "TEVKOD").ToString.Trim
                            Dim TEVDETAYACK As String = GridView1.GetRowCellValue(k, "TEVDETAYACK").ToString.Trim
                            ' Rows with an empty number, description or detail text, or with a
                            ' zero multiplier or divisor, are skipped; since the delete already
                            ' ran, they leave the table.
                            If No <> "" And TEVACIKLAMA <> "" And TEVCARPAN <> 0 And TEVBOLEN <> 0 And No <> "" And TEVDETAYACK <> "" Then
                                Command.CommandText = "INSERT INTO  " & Islemler.MasterName & "..TEVKIFAT(TEVNO,TEVACIKLAMA,TEVCARPAN,TEVBOLEN,TEVKOD,TEVDETAYACK) 
VALUES(@TEVNO,@TEVACIKLAMA,@TEVCARPAN,@TEVBOLEN,@TEVKOD,@TEVDETAYACK)"
                                ' The same command object was used for the delete, so its @Ara
                                ' parameter must be removed before the insert parameters are
                                ' added.
                                Command.Parameters.Clear()
                                Command.Parameters.AddWithValue("@TEVNO", No)
                                Command.Parameters.AddWithValue("@TEVACIKLAMA", TEVACIKLAMA)
                                Command.Parameters.AddWithValue("@TEVCARPAN", TEVCARPAN)
                                Command.Parameters.AddWithValue("@TEVBOLEN", TEVBOLEN)
                                Command.Parameters.AddWithValue("@TEVKOD", TEVKOD)
                                Command.Parameters.AddWithValue("@TEVDETAYACK", TEVDETAYACK)
                                Command.ExecuteNonQuery()
                            End If
                        Next
                        transaction.Commit()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Mesaj(Msg.Saved, False)
                    Catch ex As Exception
                        ' Rollback restores the rows removed by the delete, then the connection is
                        ' released before the error is shown.
                        transaction.Rollback()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Hata(ex)
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Reached by failures outside the transaction block, such as opening the connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' The export form receives the grid view and the form title; Using disposes it after
            ' the modal dialog closes.
            Using __frm As New FrmExport(GridView1, Text)
                __frm.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try

            ' Picking only works in Liste mode and needs a real data row, so a focused new-item or
            ' invalid handle below zero is ignored.
            If _tip = Tip.Liste Then
                If GridView1.FocusedRowHandle >= 0 Then
                    Dim drw As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                    Result.Add(New IResult With {.No = drw("TEVNO").ToString, .Aciklama = drw("TEVACIKLAMA").ToString, .TevKod = drw("TEVKOD").ToString, .Bolen = convert.StringToDecimal(drw("TEVBOLEN").ToString), .Carpan = convert.StringToDecimal(drw("TEVCARPAN").ToString), .DetayAciklama = drw("TEVDETAYACK").ToString})
                    ' Setting DialogResult closes a form shown with ShowDialog and returns OK to
                    ' the caller.
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Up on the first row wraps to the last: with 5 rows, handle 0 becomes 4.
            If e.KeyCode = Keys.Up Then
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount() - 1
                    e.Handled = True
                End If
            ElseIf e.KeyCode = Keys.Prior Then
                If GridView1.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next) And GridView1.FocusedRowHandle = GridView1.DataRowCount() - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Return Then
                ' Enter reuses the double-click logic, so it picks a row only in Liste mode.
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Navigation keys fall through to the grid's own handling; any other key moves
                ' focus to the search box.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Return Then
                Else
                    txtAra.Focus()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                ' The first button of the search box shows Redo while the box is empty and Delete
                ' once it holds text.
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Redo
            Else
                txtAra.Properties.Buttons(0).Kind = ButtonPredefines.Delete
            End If
            ' Each keystroke runs the database query again.
            Liste()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown in the search box moves focus into the grid.
            If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
                GridView1.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
