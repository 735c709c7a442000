' Edits the rows of the TGTIPKOD table in the master database through a DevExpress grid. On load,
' the grid's saved layout is attached and list settings are applied. Getir then fills the grid
' with the table's rows, and edit settings are applied last. Adding, deleting or importing rows
' changes only the grid. The save button replaces the whole table with the grid's rows inside one
' transaction, while refresh reloads from the database and discards unsaved edits. Each database
' method opens and closes the shared connection Baglan itself.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon

Public Class FrmTanGTIP
    Public Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As SqlCommand = New SqlCommand
    Public Msg As Obredex.Editors.Messages = New Messages(Islemler.ApplicationName)
    Dim Bekle As Boolean = False
    Private Sub FrmTanGTIP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim SaveRestore As SaveRestore = New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridViewGTIPTanim, Me.Name)

            Dim Vgrid As Obredex.Views.Grid = New Grid(GridViewGTIPTanim)
            Vgrid.VeriListeAyar(50)
            Getir()

            Dim Grid As Obredex.Views.Grid = New Grid(GridViewGTIPTanim)
            Grid.EditSettings()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Getir()
        Try
            ' Closing first keeps Open from throwing if an earlier call left the shared connection
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim KOMUT As SqlCommand = New SqlCommand
            KOMUT.Connection = Baglan
            ' Save later reads GTIPKODU, GTIPMALGRUPTANIM and BIRIM from the grid by field name,
            ' so this result must contain those columns.
            KOMUT.CommandText = "SELECT * FROM " & Islemler.MasterName & "..TGTIPKOD"
            Dim ADPTR As New SqlDataAdapter(KOMUT)
            Dim DTABLE As New DataTable
            ADPTR.Fill(DTABLE)
            ' A new DataTable replaces the old data source, so any unsaved grid edits are lost on
            ' every reload.
            GridControl1.DataSource = DTABLE

        Catch ex As Exception
            Msg.Hata(ex)

        Finally
            ' Closes the connection whether the fill succeeded or failed.
            Baglan.Close()
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        Dim TRN As SqlTransaction = Nothing
        Try
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                ' Moving focus off every row makes the grid post a pending cell edit before rows
                ' are read. Filters are cleared because DataRowCount counts only rows that pass
                ' them. A filtered-out row would otherwise be deleted below and never reinserted.
                GridViewGTIPTanim.FocusedRowHandle = -1
                GridViewGTIPTanim.ClearColumnsFilter()
                GridViewGTIPTanim.ClearFindFilter()

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim KOMUT As SqlCommand = New SqlCommand
                KOMUT.Connection = Baglan
                ' The DELETE and every INSERT share this transaction, so a failing row rolls the
                ' table back to its previous contents.
                TRN = Baglan.BeginTransaction()
                KOMUT.Transaction = TRN
                KOMUT.CommandText = "DELETE FROM " & Islemler.MasterName & "..TGTIPKOD"
                KOMUT.ExecuteNonQuery()
                ' Row handles run from 0 to DataRowCount - 1, so three grid rows give handles 0, 1
                ' and 2 and three inserts.
                For i As Integer = 0 To GridViewGTIPTanim.DataRowCount - 1
                    KOMUT.CommandText = "INSERT INTO " & Islemler.MasterName & "..TGTIPKOD(GTIPKODU,GTIPMALGRUPTANIM,BIRIM) " & vbNewLine &
                                        "VALUES(@GTIPKODU," & vbNewLine &
                                        "@GTIPMALGRUPTANIM," & vbNewLine &
                                        "@BIRIM)"
                    ' The same command is reused for every row, so the previous row's parameters
                    ' must go before the same names are added again.
                    KOMUT.Parameters.Clear()
                    ' Values are saved as trimmed text, and a DBNull cell becomes an empty string.
                    KOMUT.Parameters.AddWithValue("@GTIPKODU", GridViewGTIPTanim.GetRowCellValue(i, "GTIPKODU").ToString.Trim)
                    KOMUT.Parameters.AddWithValue("@GTIPMALGRUPTANIM", GridViewGTIPTanim.GetRowCellValue(i, "GTIPMALGRUPTANIM").ToString.Trim)
                    KOMUT.Parameters.AddWithValue("@BIRIM", GridViewGTIPTanim.GetRowCellValue(i, "BIRIM").ToString.Trim)
                    KOMUT.ExecuteNonQuery()
                Next
                TRN.Commit()

                Msg.Mesaj(Msg.Saved, False)
                Baglan.Close()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            ' Rollback runs only while the transaction still has a connection. A failure after
            ' Commit, such as in the saved message, therefore does not try to roll back.
            If TRN IsNot Nothing AndAlso TRN.Connection IsNot Nothing Then TRN.Rollback()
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

    Private Sub GridViewGTIPTanim_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewGTIPTanim.CellValueChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSatirEkle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            Grid.ArayaSatir(GridViewGTIPTanim)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnSatirSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            ' A negative handle means no data row is focused, so nothing is deleted. Deletion
            ' reaches the database only on the next save.
            If GridViewGTIPTanim.FocusedRowHandle >= 0 Then
                GridViewGTIPTanim.DeleteRow(GridViewGTIPTanim.FocusedRowHandle)
            End If
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            Getir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSutunGenislik_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSutunGenislik.ItemClick
        Try
            GridViewGTIPTanim.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisardanAl_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisardanAl.ItemClick
        Try
            ' The import form gets the grid view itself and runs modally. Exceptions here are
            ' swallowed without a message, unlike in the other handlers.
            Dim frm As FrmImports = New FrmImports(GridViewGTIPTanim, Moduller.StokModulu)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
