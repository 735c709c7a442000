' Edits the table TDOVBIRIMDON in the master database through a DevExpress grid, and saves by
' replacing the whole table with the grid's rows. The constructor loads the rows through Getir,
' and Load then fills the lookup editor with currency codes from DOVTAN. Each database method
' reuses the one shared connection, opening it and closing it again, and the connection is
' disposed only when the form closes. The bekle flag ties editing, saving and closing together:
' any cell change sets it, a committed save clears it, and FormClosing reads it to decide whether
' to ask before closing.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Public Class FrmParaDonusumBirimleri

    Private baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Private msg As New Messages(Islemler.ApplicationName)
    Private DtBirimDonusum As New DataTable
    ''' <summary>
    ''' True means the grid holds edits that no save has committed since they were made.
    ''' </summary>
    Private bekle As Boolean = False

    Sub New()
        MyBase.New()
        InitializeComponent()
        Dim grid As New Obredex.Views.Grid(GridViewParaDonusum)
        grid.VeriListeAyar(50)
        Getir()
        Dim layout As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        layout.EventObject(Me.GridViewParaDonusum, Me.Name)
    End Sub

    Sub Getir()
        Try
            ' The connection is one shared field, and Open throws on an already open
            ' connection, so it is closed first.
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim komut1 As New SqlClient.SqlCommand
            komut1.Connection = baglan
            komut1.CommandText = "select DOVBRMDONKOD,
DOVBRMKOD,DOVBRMDONACK,DOVBRMSIRANO from " & Islemler.MasterName & "..TDOVBIRIMDON WITH(NOLOCK)"
            Dim da1 As New SqlClient.SqlDataAdapter(komut1)
            da1.Fill(DtBirimDonusum)
            ' The grid is bound straight to the DtBirimDonusum field, so the user's edits change
            ' that table in place.
            GridControlParaDonusum.DataSource = DtBirimDonusum
        Catch ex As Exception
            msg.Hata(ex)
        Finally
            ' Closing in Finally frees the shared connection on both the success path and the
            ' error path.
            baglan.Close()
        End Try
    End Sub

    Private Sub BtnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDisaVer.ItemClick
        Try
            Using frm As New FrmExport(GridViewParaDonusum, Name)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmParaDonusumBirimleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim komut1 As New SqlClient.SqlCommand
            komut1.Connection = baglan
            ' The lookup lists the defined currency codes sorted by DOVTANSNO. Value and display
            ' both use DOVTANKOD, so the cell stores the same code it shows.
            komut1.CommandText = "select DOVTANKOD,DOVTANADI from " & Islemler.MasterName & "..DOVTAN WITH(NOLOCK) ORDER BY DOVTANSNO"
            Dim da1 As New SqlClient.SqlDataAdapter(komut1)
            Dim DtTanımlar As New DataTable
            da1.Fill(DtTanımlar)
            secBirimKodu.DataSource = DtTanımlar
            secBirimKodu.ValueMember = "DOVTANKOD"
            secBirimKodu.DisplayMember = "DOVTANKOD"
        Catch ex As Exception
            msg.Hata(ex)
        Finally
            baglan.Close()
        End Try
    End Sub

    Private Sub BtnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKaydet.ItemClick
        Try
            If msg.Sor(msg.AskSave, False) = DialogResult.OK Then
                ' Setting the focus to no row ends any open cell edit so it is posted. Clearing
                ' the column and find filters lets DataRowCount and the loop below cover every
                ' row, not only the rows the filters leave visible.
                GridViewParaDonusum.FocusedRowHandle = -1
                GridViewParaDonusum.ClearColumnsFilter()
                GridViewParaDonusum.ClearFindFilter()
                If baglan.State = ConnectionState.Open Then baglan.Close()
                baglan.Open()
                Dim komut As New SqlCommand
                komut.Connection = baglan
                ' The delete and every insert share one transaction. If any statement throws,
                ' Commit is never reached, the error is reported, and closing the connection
                ' discards the uncommitted work.
                Dim tran As SqlTransaction = baglan.BeginTransaction()
                komut.Transaction = tran
                ' All stored rows are removed first, so after commit the table holds exactly the
                ' grid's rows.
                komut.CommandText = "DELETE FROM " & Islemler.MasterName & "..TDOVBIRIMDON"
                komut.ExecuteNonQuery()
                For i As Integer = 0 To GridViewParaDonusum.DataRowCount - 1
                    ' Only the four grid columns come from each row. The other three columns get
                    ' fixed literal values.
                    komut.CommandText = "INSERT INTO " & Islemler.MasterName & "..TDOVBIRIMDON (
       DOVBRMKOD, DOVBRMDONKOD, DOVBRMDONACK, DOVBRMSIRANO,DOVBRMEKCHAR,DOVBRMDONVER,DOVBRMEKINT) 
      VALUES(@DOVBRMKOD,
      @DOVBRMDONKOD,
      @DOVBRMDONACK,
      @DOVBRMSIRANO,'','1','0')"
                    ' The command is reused on every pass, so its parameters are cleared before
                    ' they are added again. Convert.ToString turns a null cell into an empty
                    ' string rather than NULL.
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@DOVBRMKOD", Convert.ToString(GridViewParaDonusum.GetRowCellValue(i, "DOVBRMKOD")))
                    komut.Parameters.AddWithValue("@DOVBRMDONKOD", Convert.ToString(GridViewParaDonusum.GetRowCellValue(i, "DOVBRMDONKOD")))
                    komut.Parameters.AddWithValue("@DOVBRMDONACK", Convert.ToString(GridViewParaDonusum.GetRowCellValue(i, "DOVBRMDONACK")))
                    komut.Parameters.AddWithValue("@DOVBRMSIRANO", Convert.ToString(GridViewParaDonusum.GetRowCellValue(i, "DOVBRMSIRANO")))
                    komut.ExecuteNonQuery()
                Next i
                tran.Commit()
                ' Clearing the flag only after a commit lets the form close without the
                ' unsaved-changes prompt.
                bekle = False
                msg.Mesaj(msg.Saved, False)
                baglan.Close()

            Else
                Exit Sub
            End If
        Catch ex As Exception
            msg.Hata(ex)
        Finally
            baglan.Close()
        End Try
    End Sub

    Private Sub BtnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmParaDonusumBirimleri_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If bekle = True Then
                ' Closing goes ahead only when the user confirms with OK. Any other answer cancels
                ' the close and keeps the edits.
                If msg.Sor(msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmParaDonusumBirimleri_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The shared connection is disposed here because every handler reuses it while the form is
        ' open.
        baglan.Dispose()
    End Sub

    Private Sub GridViewParaDonusum_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewParaDonusum.CellValueChanged
        Try
            ' Any cell change marks the form dirty, even one that puts back the earlier value.
            bekle = True
        Catch ex As Exception

        End Try
    End Sub
End Class
