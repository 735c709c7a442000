' Edits the cheque and note position type table CSNPOZTIP of the current company database in a
' grid. Load reads every row into a DataTable bound to the grid and appends blank rows for new
' entries. Save checks field lengths, then in one transaction deletes the whole table and
' reinserts each grid row that has a code or a description. The Bekle flag is set by cell edits
' and Ctrl+Delete and cleared only by a committed save. Closing the form reads it to decide
' whether to ask before closing. The constructor fills four lookup editors with fixed id and name
' lists.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Public Class FrmTanimCekSenPozisyon




    ''' <summary>
    ''' Load and save both use this connection. Each opens it and closes it again, and each closes
    ''' it first if it is still open, because opening an already open connection throws.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Marks unsaved changes. It is set by any cell change or by Ctrl+Delete, cleared only after a
    ''' successful commit, and read by FormClosing.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    Public Sub New()

        ' Bu çağrı, tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç
        ' öğelerini ekleyin.
        Dim dt As New DataTable
        ' Each lookup source has two columns: the integer id is what the cell stores, and the name
        ' is what the user sees. For example, picking "2-Çıkış" stores 2.
        dt.Columns.Add("id", GetType(Integer))
        dt.Columns.Add("name", GetType(String))
        dt.Rows.Add(New Object() {1, "1-Giriş"})
        dt.Rows.Add(New Object() {2, "2-Çıkış"})
        dt.Rows.Add(New Object() {3, "3-Çıkış İade"})
        dt.Rows.Add(New Object() {4, "4-Giriş İade"})
        dt.Rows.Add(New Object() {5, "5-Diğer"})
        secPozCins.DataSource = dt
        secPozCins.ValueMember = "id"
        secPozCins.DisplayMember = "name"

        Dim dtC As New DataTable
        dtC.Columns.Add("id", GetType(Integer))
        dtC.Columns.Add("name", GetType(String))
        dtC.Rows.Add(New Object() {1, "1-Çek"})
        dtC.Rows.Add(New Object() {2, "2-Senet"})
        secCekSenTip.DataSource = dtC
        secCekSenTip.ValueMember = "id"
        secCekSenTip.DisplayMember = "name"

        Dim dtMF As New DataTable
        dtMF.Columns.Add("id", GetType(Integer))
        dtMF.Columns.Add("name", GetType(String))
        dtMF.Rows.Add(New Object() {1, "1-Müşteri"})
        dtMF.Rows.Add(New Object() {2, "2-Firma"})
        secMusFirTip.DataSource = dtMF
        secMusFirTip.ValueMember = "id"
        secMusFirTip.DisplayMember = "name"


        Dim dtKF As New DataTable
        dtKF.Columns.Add("id", GetType(Integer))
        dtKF.Columns.Add("name", GetType(String))
        dtKF.Rows.Add(New Object() {1, "1-Takip Yok"})
        dtKF.Rows.Add(New Object() {2, "2-Risk Takibi"})
        dtKF.Rows.Add(New Object() {3, "3-Kara Liste Takibi"})
        secKapaFlag.DataSource = dtKF
        secKapaFlag.ValueMember = "id"
        secKapaFlag.DisplayMember = "name"

    End Sub

    ''' <summary>
    ''' Handles keys from both the in-cell editor and the grid itself. Escape goes through
    ''' FormClosing, so the unsaved-changes prompt still applies. Any exception here is swallowed.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If

            If e.Control AndAlso e.KeyCode = Keys.Insert Then
                GridView1.AddNewRow()
            End If

            If e.Control AndAlso e.KeyCode = Keys.Delete Then
                GridView1.DeleteRow(GridView1.FocusedRowHandle)
                ' A deleted row counts as an unsaved change, because the database table is only
                ' rewritten when the user saves.
                Bekle = True
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FrmTanimCekSenPozisyon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim gridX As New ObredexCommon.Obredex.Views.Grid(GridView1)
            gridX.VeriListeAyar(50)
            Dim grdYr As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            grdYr.EventObject(GridView1, Me.Name)

            ' A connection left open by an earlier failure is closed, so that Open does not throw.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()

            Dim cmd As New SqlCommand

            cmd.Connection = Baglan
            ' The company database name is joined into the table name, so the same form works on
            ' whichever company SirketName holds.
            cmd.CommandText = "select * from " & SirketName & "..CSNPOZTIP WITH(NOLOCK) "
            Dim da As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt

            Baglan.Close()

            ' The loop runs from 0 to 20, so 21 empty rows are appended for typing new entries.
            ' Save skips them as long as both code and description stay blank.
            For i As Integer = 0 To 20
                GridView1.AddNewRow()
            Next

            GridView1.FocusedRowHandle = 0
            ' The cursor starts on the first row's code column, ready for typing.
            GridView1.FocusedColumn = GridView1.Columns("CSNPOZKOD")

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try

            ' Only an OK answer goes on. Moving focus off the current row makes the grid post any
            ' pending cell edit, so the loop reads the latest values.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                GridView1.FocusedRowHandle = -1

                ' Rows are checked in order, and the first violation focuses that row and leaves
                ' before any database work, so the table is untouched. Limits apply after
                ' trimming: code 40, description 80, special code 10, accounting code 40, group
                ' code 40. A 41-character code stops the save at its row.
                For i As Integer = 0 To GridView1.DataRowCount - 1

                    If Len((GridView1.GetRowCellValue(i, "CSNPOZKOD").ToString.Trim)) > 40 Then
                        Msg.Mesaj("Pozisyon Kodu Maximum 40 Karakter Olmalı...", True)
                        GridView1.FocusedRowHandle = i
                        Exit Sub
                    End If

                    If Len((GridView1.GetRowCellValue(i, "CSNPOZACIKLAMA").ToString.Trim)) > 80 Then
                        Msg.Mesaj("Açıklama Maximum 80 Karakter Olmalı...", True)
                        GridView1.FocusedRowHandle = i
                        Exit Sub
                    End If

                    If Len((GridView1.GetRowCellValue(i, "CSNPOZOZKOD").ToString.Trim)) > 10 Then
                        Msg.Mesaj("Özel Kod Maximum 10 Karakter Olmalı...", True)
                        GridView1.FocusedRowHandle = i
                        Exit Sub
                    End If

                    If Len((GridView1.GetRowCellValue(i, "CSNPOZMUHKODU").ToString.Trim)) > 40 Then
                        Msg.Mesaj("Muhasebe Hesap Kodu Maximum 40 Karakter Olmalı...", True)
                        GridView1.FocusedRowHandle = i
                        Exit Sub
                    End If

                    If Len((GridView1.GetRowCellValue(i, "CSNPOZGRUPKOD").ToString.Trim)) > 40 Then
                        Msg.Mesaj("Grup Pozisyon Kodu Maximum 40 Karakter Olmalı...", True)
                        GridView1.FocusedRowHandle = i
                        Exit Sub
                    End If
                Next
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' The delete and every insert share this transaction, so one failing insert restores
            ' the table as it was before the delete.
            Dim tran As SqlTransaction = Baglan.BeginTransaction

            cmd.Transaction = tran

            Try

                ' The grid holds the entire table, so it is wiped and rebuilt. Rows not present in
                ' the grid are gone after commit.
                cmd.CommandText = "delete from " & SirketName & "..CSNPOZTIP"
                cmd.ExecuteNonQuery()

                Dim i As Integer = 0


                For X As Integer = 0 To GridView1.DataRowCount - 1

                    ' A row is written if either the trimmed code or the trimmed description is
                    ' non-empty. Rows where both are blank, such as the padding rows added on
                    ' load, are skipped.
                    If GridView1.GetRowCellValue(X, "CSNPOZKOD").ToString.Trim <> "" Or GridView1.GetRowCellValue(X, "CSNPOZACIKLAMA").ToString.Trim <> "" Then
                        i += 1

                        ' The same command object is reused for every row, so the previous row's
                        ' parameters must be removed before adding new ones.
                        cmd.Parameters.Clear()
                        cmd.CommandText = "INSERT INTO " & SirketName & "..CSNPOZTIP(CSNPOZKOD,CSNPOZACIKLAMA,CSNPOZOZKOD,CSNPOZGCTIP,CSNPOZMUHKODU,CSNPOZGRUPKOD,CSNPOZITEMNO,CSNPOZCSTIP,CSNPOZMFTIP,CSNPOZKAPAFLAG,CSNPOZMUHACK)" & vbNewLine &
                              "VALUES(@KOD,@ACIKLAMA,@OZKOD," & vbNewLine &
                              "@GCTIP,@MUHKODU,@GRUPKOD," & vbNewLine &
                              "@ITEMNO,@CSTIP,@MFTIP," & vbNewLine &
                              "@KAPAFLAG,@MUHACK)"
                        cmd.Parameters.AddWithValue("@KOD", GridView1.GetRowCellValue(X, "CSNPOZKOD").ToString.Trim)
                        cmd.Parameters.AddWithValue("@ACIKLAMA", GridView1.GetRowCellValue(X, "CSNPOZACIKLAMA").ToString.Trim)
                        cmd.Parameters.AddWithValue("@OZKOD", GridView1.GetRowCellValue(X, "CSNPOZOZKOD").ToString.Trim)
                        ' Every value, including the lookup ids, is sent as a trimmed string. For
                        ' example, an id of 2 travels as "2", and SQL Server converts it to the
                        ' column type.
                        cmd.Parameters.AddWithValue("@GCTIP", GridView1.GetRowCellValue(X, "CSNPOZGCTIP").ToString.Trim)
                        cmd.Parameters.AddWithValue("@MUHKODU", GridView1.GetRowCellValue(X, "CSNPOZMUHKODU").ToString.Trim)
                        cmd.Parameters.AddWithValue("@GRUPKOD", GridView1.GetRowCellValue(X, "CSNPOZGRUPKOD").ToString.Trim)
                        cmd.Parameters.AddWithValue("@ITEMNO", GridView1.GetRowCellValue(X, "CSNPOZITEMNO").ToString.Trim)
                        cmd.Parameters.AddWithValue("@CSTIP", GridView1.GetRowCellValue(X, "CSNPOZCSTIP").ToString.Trim)
                        cmd.Parameters.AddWithValue("@MFTIP", GridView1.GetRowCellValue(X, "CSNPOZMFTIP").ToString.Trim)
                        cmd.Parameters.AddWithValue("@KAPAFLAG", GridView1.GetRowCellValue(X, "CSNPOZKAPAFLAG").ToString.Trim)
                        cmd.Parameters.AddWithValue("@MUHACK", GridView1.GetRowCellValue(X, "CSNPOZMUHACK").ToString.Trim)
                        cmd.ExecuteNonQuery()
                    Else

                    End If
                Next

                ' After the commit, clearing Bekle lets the form close without a prompt.
                tran.Commit()
                Bekle = False
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Msg.Mesaj(Msg.Saved, False)

                GridView1.FocusedRowHandle = 0

            Catch ex As Exception
                ' The rollback undoes the delete as well, and Bekle stays true, so the edits are
                ' still treated as unsaved.
                tran.Rollback()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            ' This catches failures outside the transaction, such as validation reads or opening
            ' the connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            ' Any edited cell marks the form dirty, even if the value is typed back to what it
            ' was.
            Bekle = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTanimCekSenPozisyon_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            ' When there are unsaved changes, only an OK answer lets the form close, and it closes
            ' without saving. Any other answer cancels the close and keeps the grid as it is.
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                e.Cancel = False
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
