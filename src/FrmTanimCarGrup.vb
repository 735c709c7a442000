' Edits the CARGRUP table of the current company's database in a grid, treating the whole table as
' one editable list. Load reads every row, binds it to the grid and appends blank rows for new
' entries. Save first checks every row, then asks for confirmation, then deletes the entire table
' and reinserts each row that has both a code and a name, all in one transaction. The Bekle flag
' records unsaved edits so that closing the form can ask before they are lost.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports ObredexCommon
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports ObredexCommon.Obredex.Data

Public Class FrmTanimCarGrup
    ''' <summary>
    ''' Shared by load and save; each opens it fresh, closing it first if left open, and closes it
    ''' again on success or error.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Also set by Ctrl+Delete; FormClosing reads it to decide whether to prompt.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New Obredex.Editors.Messages
    Sub New()
        InitializeComponent()
        Bekle = False
    End Sub
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try
            ' Closing goes through FormClosing, so unsaved edits still prompt.
            If e.KeyCode = Keys.Escape Then Me.Close()
            If e.Control AndAlso e.KeyCode = Keys.Insert Then Obredex.Views.Grid.ArayaSatir(GridViewCarGrup)
            ' Deleting a row changes the data without a cell edit, so the unsaved flag is set here
            ' by hand.
            If e.Control AndAlso e.KeyCode = Keys.Delete Then GridViewCarGrup.DeleteRow(GridViewCarGrup.FocusedRowHandle) : Bekle = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmTanimCarGrup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim IzgaraGorinum As New Obredex.Views.Grid(GridViewCarGrup)
            IzgaraGorinum.VeriListeAyar(50)
            Dim SaveRestore As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveRestore.EventObject(GridViewCarGrup, Me.Name)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Sorgu As New SqlCommand
            Sorgu.Connection = Baglan
            ' The company name is concatenated in as the database name; with(nolock) reads without
            ' waiting on locks and may see uncommitted rows.
            Sorgu.CommandText = "select * from " & Islemler.SirketName & "..CARGRUP with(nolock)"
            Dim Adapter As New SqlDataAdapter(Sorgu)
            Dim Data As New DataTable
            Adapter.Fill(Data)
            GridControl1.DataSource = Data
            Baglan.Close()
            ' Adds 31 blank rows (0 through 30) for typing new groups; save skips them because
            ' code and name are empty.
            For i = 0 To 30 Step 1
                GridViewCarGrup.AddNewRow()
            Next
            GridViewCarGrup.FocusedRowHandle = 0
            GridViewCarGrup.FocusedColumn = GridViewCarGrup.Columns("CARGRPKOD")
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Last row index; cell values are trimmed strings, so a DBNull cell compares as empty.
            Dim SatirSayisi As Integer = GridViewCarGrup.DataRowCount - 1
            For i = 0 To SatirSayisi Step 1
                Dim GrupKodu As String = GridViewCarGrup.GetRowCellValue(i, "CARGRPKOD").ToString.Trim
                Dim UstKod As String = GridViewCarGrup.GetRowCellValue(i, "CARGRPUSTKOD").ToString.Trim
                Dim GrupAdi As String = GridViewCarGrup.GetRowCellValue(i, "CARGRPADI").ToString.Trim
                ' A row with a code needs a name, a parent code differing from its own, a code
                ' unique among rows, and a parent code that matches some other row's code.
                If GrupKodu <> "" Then
                    If GrupAdi = "" Then
                        Msg.Mesaj("Lütfen Grup Adı Giriniz ...", True)
                        GridViewCarGrup.FocusedRowHandle = i
                        Exit Sub
                    End If
                    If UstKod = GrupKodu Then
                        Msg.Mesaj("Üst Kod İle Grup Kodu Aynı Olamaz ...", True)
                        GridViewCarGrup.FocusedRowHandle = i
                        Exit Sub
                    End If
                    Dim SayUstKod As Integer = 0
                    ' Scans every other row; the first failure focuses the offending row and stops
                    ' the save with nothing written.
                    For y = 0 To SatirSayisi Step 1
                        If y <> i Then
                            Dim SrcGrupKodu As String = GridViewCarGrup.GetRowCellValue(y, "CARGRPKOD").ToString.Trim
                            Dim SrcUstKod As String = GridViewCarGrup.GetRowCellValue(y, "CARGRPUSTKOD").ToString.Trim
                            If SrcGrupKodu <> "" Then
                                If GrupKodu = SrcGrupKodu Then
                                    Msg.Mesaj("Grup Kodu Daha Önce Kullanılmış ...", True)
                                    ' Focus moves to the other row holding the repeated code, not
                                    ' row i.
                                    GridViewCarGrup.FocusedRowHandle = y
                                    Exit Sub
                                End If
                            End If
                            ' Compared even when the other row's code is empty, so an empty parent
                            ' code is satisfied by any row with an empty code, such as one of the
                            ' blank rows.
                            If SrcGrupKodu = UstKod Then
                                SayUstKod += 1
                            End If
                        End If
                    Next
                    If SayUstKod = 0 Then
                        Msg.Mesaj(UstKod & " Belirtilen Üst Koda Ait Grup Kodu Bulunamadı ...", True)
                        GridViewCarGrup.FocusedRowHandle = i
                        Exit Sub
                    End If
                Else
                    ' A name without a code is rejected; rows with neither pass.
                    If GrupAdi <> "" Then
                        Msg.Mesaj("Lütfen Grup Kodu Giriniz ...", True)
                        GridViewCarGrup.FocusedRowHandle = i
                        Exit Sub
                    End If
                End If
            Next
            ' Any answer other than OK abandons the save before the database is touched.
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Command As New SqlCommand
            Command.Connection = Baglan
            ' The delete and every insert share this transaction, so a failure anywhere restores
            ' the previous table contents.
            Dim Transaksiyon As SqlTransaction = Baglan.BeginTransaction
            Command.Transaction = Transaksiyon
            Dim Reader As SqlDataReader = Nothing
            Try

                ' The table is replaced wholesale; rows removed from the grid disappear because
                ' nothing is updated row by row.
                Command.CommandText = "delete from " & Islemler.SirketName & "..CARGRUP"
                Command.ExecuteNonQuery()

                Dim EklenenStokAdet As Integer = 0
                For i = 0 To GridViewCarGrup.DataRowCount - 1 Step 1
                    ' Same filter as validation: only rows with a non-empty code and name are
                    ' written.
                    If GridViewCarGrup.GetRowCellValue(i, "CARGRPKOD").ToString.Trim <> "" And GridViewCarGrup.GetRowCellValue(i, "CARGRPADI").ToString.Trim <> "" Then
                        EklenenStokAdet += 1
                        Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..CARGRUP(CARGRPKOD,CARGRPADI,CARGRPADI2,CARGRPADI3,CARGRPOZKOD1,CARGRPOZKOD2,CARGRPOZKOD3,CARGRPOZKOD4,CARGRPOZKOD5,CARGRPACIK1,CARGRPACIK2,CARGRPACIK3,CARGRPACIK4,CARGRPACIK5,CARGRPUSTKOD,CARGRPCALFLAG,CARGRPMUHKOD)
VALUES(@CARGRPKOD,@CARGRPADI,@CARGRPADI2,
@CARGRPADI3,@CARGRPOZKOD1,@CARGRPOZKOD2,
@CARGRPOZKOD3,@CARGRPOZKOD4,@CARGRPOZKOD5,
@CARGRPACIK1,@CARGRPACIK2,@CARGRPACIK3,
@CARGRPACIK4,@CARGRPACIK5,@CARGRPUSTKOD,
@CARGRPCALFLAG,@CARGRPMUHKOD)"
                        ' The command is reused for each row, so the previous row's parameters
                        ' must be cleared first.
                        Command.Parameters.Clear()
                        ' Each name must match both a grid column and a table column; every value
                        ' is sent as a trimmed string.
                        For Each Alan As String In {"CARGRPKOD", "CARGRPADI", "CARGRPADI2", "CARGRPADI3", "CARGRPOZKOD1", "CARGRPOZKOD2", "CARGRPOZKOD3", "CARGRPOZKOD4", "CARGRPOZKOD5", "CARGRPACIK1", "CARGRPACIK2", "CARGRPACIK3", "CARGRPACIK4", "CARGRPACIK5", "CARGRPUSTKOD", "CARGRPCALFLAG", "CARGRPMUHKOD"}
                            Command.Parameters.AddWithValue("@" & Alan, GridViewCarGrup.GetRowCellValue(i, Alan).ToString.Trim)
                        Next
                        Command.ExecuteNonQuery()
                    Else

                    End If
                Next
                Transaksiyon.Commit()
                ' Cleared only after the commit, so a failed save leaves edits flagged as unsaved.
                Bekle = False
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                GridViewCarGrup.FocusedRowHandle = 0
            Catch ex As Exception
                ' Undoes the delete as well as any inserts already made.
                Transaksiyon.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewCarGrup_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewCarGrup.CellValueChanged
        Try
            ' Set on any cell edit. The constructor and a successful save clear it.
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FrmTanimCarGrup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' With unsaved edits, closing proceeds only if the user answers OK to the prompt;
            ' nothing is saved here.
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
