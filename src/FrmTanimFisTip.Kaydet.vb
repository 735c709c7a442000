Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex

Partial Public Class FrmTanimFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the voucher-type grid of the module in Mdl after the user confirms. It replaces that
    ''' module's whole FISTIP table in one transaction. Each Case repeats the same steps with its
    ''' own grid, table and column set.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Writes the voucher-type rows edited in one module's grid back to that module's table,
        ' using the shared connection Baglan and a single SqlCommand built here. Control runs from
        ' a connection reset, through the Case chosen by Mdl, to a confirmation prompt, a second
        ' reset, a transaction, a full delete, and then one INSERT per grid row whose number is
        ' not blank. Each INSERT text is built from placeholder names returned by SqlParametre,
        ' which adds the matching values to the same command. For that reason the per-row
        ' Parameters.Clear must run before any SqlParametre call for that row. Errors are shown
        ' through Msg.Hata, and an error after the delete rolls the table back to its earlier
        ' rows.
        Try
            ' Closing first discards whatever was left on the shared connection. SqlConnection
            ' rolls back an uncommitted transaction on Close.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' This Open runs before the user is asked anything. An unreachable server or a bad
            ' connection string is therefore reported by the outermost Catch, and no prompt
            ' appears.
            Baglan.Open()
            ' A new command is made on every click, so parameters or a transaction left from an
            ' earlier save cannot carry into this one. Inside the chosen Case, this one object
            ' carries the delete and every insert.
            Dim cmd As New SqlCommand
            ' The command is bound to Baglan here and bound again after the Case reopens the
            ' connection. Both assignments point at the same SqlConnection object, which can be
            ' opened again after Close.
            cmd.Connection = Baglan
            ' A Mdl value with no matching Case leaves every table untouched.
            Select Case Mdl

                ' The cases from here on repeat one sequence of steps with their own grid, table
                ' and column list. Only SqlParametre is shared between them, so a change to the
                ' order of steps has to be made in every case by hand.
                Case Moduller.Stok

                    ' Failures outside the inner Try, such as in the prompt, Open or
                    ' BeginTransaction, end in this case's outer Catch, which shows the error.
                    Try
                        ' Any answer other than OK skips the save and changes nothing.
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            ' The connection is reset again after the prompt, so BeginTransaction
                            ' runs on a freshly opened connection. SqlConnection allows only one
                            ' open transaction at a time.
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            ' A command run on a connection with a pending local transaction must
                            ' carry that transaction, or ExecuteNonQuery throws. The same cmd is
                            ' used for the delete and every insert.
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            ' Nothing in this handler reloads the grid. After a rollback, the
                            ' user's edits stay on screen and can be saved again with the same
                            ' button.
                            Try
                                ' Moving focus away from the current row makes the grid post an
                                ' edit still open in it. Without this, the value being typed could
                                ' be missed when the cells are read below.
                                GridView1.FocusedRowHandle = -1
                                ' Clearing the filter lets every row of the grid be counted below.
                                GridView1.ClearColumnsFilter()
                                ' There is no WHERE clause, so the whole table is emptied
                                ' regardless of the module value its rows carry, then refilled
                                ' from the grid. An empty grid leaves the table empty after
                                ' commit. The delete and the inserts share one transaction, so the
                                ' old rows come back if any insert fails.
                                cmd.CommandText = "delete from STKFISTIP"
                                ' The count of deleted rows returned here is not used. If the
                                ' table is already empty, nothing is deleted and the save carries
                                ' on to the inserts as usual.
                                cmd.ExecuteNonQuery()

                                ' Row handles 0 to DataRowCount - 1 are the data rows in the
                                ' view's current order. The filter was cleared above, so every row is
                                ' counted. With zero rows the loop body never runs.
                                For i As Integer = 0 To GridView1.DataRowCount - 1
                                    ' A row with a blank number is not inserted, and because the
                                    ' table was just emptied, that row is gone after commit. A
                                    ' cell holding Nothing makes ToString throw, which rolls back
                                    ' the whole save.
                                    If GridView1.GetRowCellValue(i, "STKGENFTNO").ToString.Trim = "" Then
                                        ' Worked case: the grid has rows 0, 1 and 2, and row 1's
                                        ' number is three spaces. Trim turns that into an empty
                                        ' string, so only rows 0 and 2 are inserted, and row 1's
                                        ' voucher type no longer exists after Commit.
                                        Continue For
                                    End If

                                    ' Clearing per row restarts the names at "@p0" and stops
                                    ' earlier rows' values from piling up on the reused command.
                                    cmd.Parameters.Clear()
                                    ' Values pair with columns only by position, so the
                                    ' SqlParametre calls must stay in the same order as the column
                                    ' list. Here the list has 12 columns, bound as @p0 to @p11. A
                                    ' flag cell becomes 1 only when its text is exactly
                                    ' True.ToString ("True"). "False", a blank cell from DBNull,
                                    ' or any other text gives 0. Only STKFTONAY and STKFTOTVFLAG
                                    ' are mapped this way. A blank STKFTDIZDOS is stored as
                                    ' "stk_stokfis.edf". No other module substitutes a default for
                                    ' its DIZDOS column. Every other blank cell is sent as an
                                    ' empty string, not as NULL.
                                    cmd.CommandText = "INSERT STKFISTIP 
                    (STKFTMODUL, STKFTNO, STKFTKOD, STKFTACIKLAMA, STKFTONAY, STKFTEVRAKNO, STKFTDIZDOS, STKFTFIYTIP, STKFTMAXSATIR, STKFTOTVFLAG, STKFTMUHFTNO, STKFTMUHGRUP) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Stok) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView1.GetRowCellValue(i, "STKFTONAY").ToString.Trim = False.ToString, 0, If(GridView1.GetRowCellValue(i, "STKFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView1.GetRowCellValue(i, "STKFTDIZDOS").ToString.Trim.Length = 0, "stk_stokfis.edf", GridView1.GetRowCellValue(i, "STKFTDIZDOS").ToString.Trim)) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKFTFIYTIP").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKFTMAXSATIR").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView1.GetRowCellValue(i, "STKFTOTVFLAG").ToString.Trim = False.ToString, 0, If(GridView1.GetRowCellValue(i, "STKFTOTVFLAG").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKFTMUHFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView1.GetRowCellValue(i, "STKFTMUHGRUP").ToString.Trim) & " )"
                                    ' An error on any single row jumps to the Catch while the
                                    ' delete and earlier inserts are still uncommitted.
                                    cmd.ExecuteNonQuery()
                                Next
                                ' The saved message appears only after Commit returns without
                                ' error.
                                transaction.Commit()
                                ' The grid is not refreshed here. Rows skipped for a blank number
                                ' still appear on screen after this message, although the table no
                                ' longer holds them.
                                Msg.Mesaj(Msg.Saved, False)
                            Catch ex As Exception
                                ' This undoes the delete and any inserts already run, so the table
                                ' keeps its previous rows. If Rollback itself throws, that
                                ' exception goes to the outer Catch, which shows it instead.
                                transaction.Rollback()
                                ' When Rollback succeeds, the error shown is the one raised inside
                                ' the inner Try, and the saved message above is never reached on
                                ' this path.
                                Msg.Hata(ex)
                            End Try

                        End If
                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Cari pairs with GridView2 here, and the Shown handler in the other
                ' partial class file moves focus to the same grid for this module.
                Case Moduller.Cari

                    Try
                        ' The prompt lives inside each case instead of above the Select. A Mdl
                        ' value with no case therefore never shows it and leaves every table alone
                        ' without asking.
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            ' Under the default isolation level, the delete below holds locks on
                            ' CARFISTIP's rows until Commit or Rollback. Other sessions that touch
                            ' that table may wait until the whole insert loop has finished.
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            ' The grid preparation is inside this Try as well. An error from
                            ' FocusedRowHandle or ClearColumnsFilter rolls back a transaction that
                            ' has not yet changed anything.
                            Try
                                ' This case follows the same steps as the stock case, using
                                ' GridView2 and CARFISTIP. The focus, delete, skip and parameter
                                ' rules described there apply here too.
                                GridView2.FocusedRowHandle = -1
                                ' The cleared filter is not put back afterwards. The user sees
                                ' every row of this grid once the save ends, whether it committed
                                ' or rolled back.
                                GridView2.ClearColumnsFilter()
                                cmd.CommandText = "delete from CARFISTIP"
                                cmd.ExecuteNonQuery()

                                ' Group rows have negative handles, so 0 to DataRowCount - 1
                                ' visits data rows only, in the grid's current sort order. That
                                ' order becomes the order of the inserts into CARFISTIP.
                                For i As Integer = 0 To GridView2.DataRowCount - 1
                                    ' Trim makes a number made only of spaces count as blank. The
                                    ' same trimmed text from CARGENFTNO is what goes into CARFTNO
                                    ' below, so a stored number has no leading or trailing spaces.
                                    If GridView2.GetRowCellValue(i, "CARGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 10 columns, bound as @p0 to @p9. Only CARFTONAY
                                    ' goes through the 0/1 mapping. A blank CARFTDIZDOS is stored
                                    ' as an empty string, with no default file name.
                                    cmd.CommandText = "INSERT CARFISTIP 
                            (CARFTMODUL, CARFTNO, CARFTKOD, CARFTACIKLAMA, CARFTONAY, CARFTEVRAKNO, CARFTDIZDOS, CARFTMUHFTNO, CARFTMUHGRUP, CARFTKARFTNO) 
                            VALUES(
                            " & SqlParametre(cmd, Moduller.Cari) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARGENFTNO").ToString.Trim) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARGENFTKOD").ToString.Trim) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARGENFTACIKLAMA").ToString.Trim) & ",
                            " & SqlParametre(cmd, If(GridView2.GetRowCellValue(i, "CARFTONAY").ToString.Trim = False.ToString, 0, If(GridView2.GetRowCellValue(i, "CARFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARFTEVRAKNO").ToString.Trim) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARFTDIZDOS").ToString.Trim) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARFTMUHFTNO").ToString.Trim) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARFTMUHGRUP").ToString.Trim) & ",
                            " & SqlParametre(cmd, GridView2.GetRowCellValue(i, "CARFTKARFTNO").ToString.Trim) & " )"
                                    ' Each row is a separate round trip carrying its 10
                                    ' parameters. With 40 qualifying rows, 40 inserts run, all
                                    ' held open in the one transaction until Commit.
                                    cmd.ExecuteNonQuery()
                                Next
                                ' Commit makes the delete and every insert permanent together.
                                ' After it, CARFISTIP holds exactly the rows of GridView2 that had
                                ' a non-blank number.
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)

                            Catch ex As Exception
                                ' Rollback returns CARFISTIP to the rows it held before the
                                ' delete. Inserts that had already run in the loop leave nothing
                                ' behind.
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try
                        End If

                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Faturalar pairs with GridView3 and FATFISTIP. As in every case, the
                ' module value comes from the enum constant and not from a grid cell, so every
                ' stored row gets the same FATFTMODUL whatever the grid shows.
                Case Moduller.Faturalar

                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView3.FocusedRowHandle = -1
                                GridView3.ClearColumnsFilter()
                                cmd.CommandText = "delete from FATFISTIP"
                                cmd.ExecuteNonQuery()

                                ' Worked example: with 5 data rows where rows 1 and 3 have a blank
                                ' FATGENFTNO, the loop still visits i = 0 to 4, and exactly three
                                ' inserts run.
                                For i As Integer = 0 To GridView3.DataRowCount - 1
                                    If GridView3.GetRowCellValue(i, "FATGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    ' Without this Clear, the second row's first call would see 22
                                    ' existing parameters and return "@p22". The command would
                                    ' also still hold @p0 to @p21 with the first row's values.
                                    cmd.Parameters.Clear()
                                    ' There are 22 columns, bound as @p0 to @p21. The five flags
                                    ' mapped to 0/1 are ONAY, KDVDAHIL, KAPALI, OTVFLAG and
                                    ' KDVOTVBLOKAJ. MAXSATIR and the voucher-number columns are
                                    ' passed as text.
                                    cmd.CommandText = "INSERT FATFISTIP 
                    (FATFTMODUL, FATFTNO, FATFTKOD, FATFTACIKLAMA, FATFTONAY, FATFTEVRAKNO, FATFTDIZDOS, FATFTMUHGRUP, FATFTSTKFTNO, FATFTCARFTNO, FATFTMUHFTNO,FATFTKASFTNO, FATFTBANFTNO, FATFTKDVDAHIL, FATFTKAPALI, FATFTTEVNO, FATFTISLGRPNO, FATFTCARMUHGRUP, FATFTMAXSATIR, FATFTOTVFLAG,  FATFTKDVOTVBLOKAJ, FATFTEEVRAKNO) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Faturalar) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView3.GetRowCellValue(i, "FATFTONAY").ToString.Trim = False.ToString, 0, If(GridView3.GetRowCellValue(i, "FATFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTMUHGRUP").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTSTKFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTCARFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTMUHFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTKASFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTBANFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView3.GetRowCellValue(i, "FATFTKDVDAHIL").ToString.Trim = False.ToString, 0, If(GridView3.GetRowCellValue(i, "FATFTKDVDAHIL").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView3.GetRowCellValue(i, "FATFTKAPALI").ToString.Trim = False.ToString, 0, If(GridView3.GetRowCellValue(i, "FATFTKAPALI").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTTEVNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTISLGRPNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTCARMUHGRUP").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTMAXSATIR").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView3.GetRowCellValue(i, "FATFTOTVFLAG").ToString.Trim = False.ToString, 0, If(GridView3.GetRowCellValue(i, "FATFTOTVFLAG").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView3.GetRowCellValue(i, "FATFTKDVOTVBLOKAJ").ToString.Trim = False.ToString, 0, If(GridView3.GetRowCellValue(i, "FATFTKDVOTVBLOKAJ").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView3.GetRowCellValue(i, "FATFTEEVRAKNO").ToString.Trim) & ")"
                                    ' The column list and the VALUES list must have the same
                                    ' count. Adding a column means adding one SqlParametre call at
                                    ' the matching position, or SQL Server rejects the statement
                                    ' and the whole save rolls back. Worked example: a
                                    ' FATFTKDVDAHIL cell holding True gives 1, which is sent as
                                    ' "1" under @p13.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)

                            Catch ex As Exception
                                ' As in the other cases, this restores the invoice table's
                                ' previous rows before the error is shown.
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try

                        End If
                    Catch ex As Exception
                        ' As in every module, failures that happen outside the transaction's
                        ' own Try, such as a failed Open or BeginTransaction, are reported here.
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Muhesabat pairs with GridView4 and MUHFISTIP. This is the shortest
                ' INSERT of any case, with 8 columns.
                Case Moduller.Muhesabat

                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView4.FocusedRowHandle = -1
                                GridView4.ClearColumnsFilter()
                                cmd.CommandText = "delete from MUHFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView4.DataRowCount - 1
                                    ' A row with a blank MUHGENFTNO is skipped even if its code or
                                    ' description is filled in. Such partial rows vanish from
                                    ' MUHFISTIP once the save commits.
                                    If GridView4.GetRowCellValue(i, "MUHGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 8 columns, bound as @p0 to @p7. Only MUHFTONAY is
                                    ' mapped to 0/1. MUHFTISLGUN is passed as text.
                                    cmd.CommandText = "INSERT MUHFISTIP 
                    (MUHFTMODUL,MUHFTNO, MUHFTKOD, MUHFTACIKLAMA, MUHFTONAY, MUHFTEVRAKNO, MUHFTDIZDOS, MUHFTISLGUN ) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Muhesabat) & ",
                    " & SqlParametre(cmd, GridView4.GetRowCellValue(i, "MUHGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView4.GetRowCellValue(i, "MUHGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView4.GetRowCellValue(i, "MUHGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView4.GetRowCellValue(i, "MUHFTONAY").ToString.Trim = False.ToString, 0, If(GridView4.GetRowCellValue(i, "MUHFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView4.GetRowCellValue(i, "MUHFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView4.GetRowCellValue(i, "MUHFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView4.GetRowCellValue(i, "MUHFTISLGUN").ToString.Trim) & ")"
                                    ' Worked example: MUHFTISLGUN typed as 15 is read as "15" and
                                    ' sent as @p7. Cell text that cannot convert to that column's
                                    ' type fails this row and undoes the whole save.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)

                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try

                        End If
                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.CSN pairs with GridView5 and CSNFISTIP. The column list here spans two
                ' lines of the SQL text. The line break inside the string is only whitespace to
                ' SQL Server and does not change the statement.
                Case Moduller.CSN

                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView5.FocusedRowHandle = -1
                                GridView5.ClearColumnsFilter()
                                cmd.CommandText = "delete from CSNFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView5.DataRowCount - 1
                                    If GridView5.GetRowCellValue(i, "CSNGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 16 columns, bound as @p0 to @p15. Only CSNFTONAY
                                    ' is mapped to 0/1. The rest, including CSNFTPOZ and
                                    ' CSNFTENTTABLO, are passed as text.
                                    cmd.CommandText = "INSERT CSNFISTIP 
                    ( CSNFTMODUL,CSNFTNO, CSNFTKOD, CSNFTACIKLAMA, CSNFTONAY, CSNFTEVRAKNO, CSNFTDIZDOS, CSNFTENTTABLO, CSNFTCARFT,
                    CSNFTMUHFT, CSNFTKASFT, CSNFTBANFT, CSNFTISLGRPNO, CSNFTPOZ, CSNFTCARVIRFT, CSNFTBANVIRFT) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.CSN) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView5.GetRowCellValue(i, "CSNFTONAY").ToString.Trim = False.ToString, 0, If(GridView5.GetRowCellValue(i, "CSNFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTENTTABLO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTCARFT").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTMUHFT").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTKASFT").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTBANFT").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTISLGRPNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTPOZ").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTCARVIRFT").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView5.GetRowCellValue(i, "CSNFTBANVIRFT").ToString.Trim) & ")"
                                    ' Worked example: CSNFTPOZ is the fourteenth value, so it
                                    ' binds as @p13. If it moved in the column list while its
                                    ' SqlParametre call stayed put, its value would be stored
                                    ' under whichever column now takes that position.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)

                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try
                        End If

                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Irsaliyeler pairs with GridView6 and IRSFISTIP. As in every case, the
                ' grid fields IRSGENFTNO, IRSGENFTKOD and IRSGENFTACIKLAMA fill the table columns
                ' IRSFTNO, IRSFTKOD and IRSFTACIKLAMA, whose names have no GEN.
                Case Moduller.Irsaliyeler

                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView6.FocusedRowHandle = -1
                                GridView6.ClearColumnsFilter()
                                cmd.CommandText = "delete from IRSFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView6.DataRowCount - 1
                                    If GridView6.GetRowCellValue(i, "IRSGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 17 columns, bound as @p0 to @p16. Six flags are
                                    ' mapped to 0/1: ONAY, FATKONT, KDVDAHIL, KAPALI, OTVFLAG and
                                    ' KDVOTVBLOKAJ.
                                    cmd.CommandText = "INSERT IRSFISTIP 
                    (IRSFTMODUL,IRSFTNO, IRSFTKOD, IRSFTACIKLAMA,  IRSFTONAY, IRSFTEVRAKNO, IRSFTDIZDOS, IRSFTSTKFTNO,IRSFTFATFTNO, IRSFTFATKONT,  IRSFTKDVDAHIL, IRSFTKAPALI, IRSFTTEVNO, IRSFTMAXSATIR,  IRSFTOTVFLAG, IRSFTKDVOTVBLOKAJ, IRSFTEEVRAKNO) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Irsaliyeler) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView6.GetRowCellValue(i, "IRSFTONAY").ToString.Trim = False.ToString, 0, If(GridView6.GetRowCellValue(i, "IRSFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTSTKFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTFATFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView6.GetRowCellValue(i, "IRSFTFATKONT").ToString.Trim = False.ToString, 0, If(GridView6.GetRowCellValue(i, "IRSFTFATKONT").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView6.GetRowCellValue(i, "IRSFTKDVDAHIL").ToString.Trim = False.ToString, 0, If(GridView6.GetRowCellValue(i, "IRSFTKDVDAHIL").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView6.GetRowCellValue(i, "IRSFTKAPALI").ToString.Trim = False.ToString, 0, If(GridView6.GetRowCellValue(i, "IRSFTKAPALI").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTTEVNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTMAXSATIR").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView6.GetRowCellValue(i, "IRSFTOTVFLAG").ToString.Trim = False.ToString, 0, If(GridView6.GetRowCellValue(i, "IRSFTOTVFLAG").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView6.GetRowCellValue(i, "IRSFTKDVOTVBLOKAJ").ToString.Trim = False.ToString, 0, If(GridView6.GetRowCellValue(i, "IRSFTKDVOTVBLOKAJ").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView6.GetRowCellValue(i, "IRSFTEEVRAKNO").ToString.Trim) & ")"
                                    ' Worked example: with IRSFTFATKONT checked and IRSFTKAPALI
                                    ' unchecked, @p9 carries "1" and @p11 carries "0". An
                                    ' unchecked cell reading False and a never-set cell reading
                                    ' DBNull both end up as "0".
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)

                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try
                        End If

                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                Case Moduller.Transfer

                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView7.FocusedRowHandle = -1
                                GridView7.ClearColumnsFilter()
                                ' The table is TURTFISTIP, while its columns and the grid fields
                                ' use the URT prefix. The module value written is
                                ' Moduller.Transfer.
                                cmd.CommandText = "delete from TURTFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView7.DataRowCount - 1
                                    ' The skip test reads only URTGENFTNO. A row with a blank
                                    ' number is dropped even when its other columns, such as
                                    ' URTFTSTKGIRFTNO, hold values.
                                    If GridView7.GetRowCellValue(i, "URTGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 12 columns, bound as @p0 to @p11. Only URTFTONAY
                                    ' is mapped to 0/1.
                                    cmd.CommandText = "INSERT TURTFISTIP 
                    ( URTFTMODUL,URTFTNO, URTFTKOD, URTFTACIKLAMA,   URTFTONAY, URTFTEVRAKNO, URTFTDIZDOS, URTFTSTKGIRFTNO, URTFTSTKCIKFTNO, URTFTMUHFTNO, URTFTMUHHESFATGIRFTNO, URTFTMUHHESFATCIKFTNO) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Transfer) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView7.GetRowCellValue(i, "URTFTONAY").ToString.Trim = False.ToString, 0, If(GridView7.GetRowCellValue(i, "URTFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTSTKGIRFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTSTKCIKFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTMUHFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTMUHHESFATGIRFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView7.GetRowCellValue(i, "URTFTMUHHESFATCIKFTNO").ToString.Trim) & " )"
                                    ' Each row uses twelve parameters. With 3 qualifying rows, the
                                    ' command is cleared and refilled three times, going up to
                                    ' @p11 each time.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)
                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try
                        End If

                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Siparisler pairs with GridView9 and SIPFISTIP. This INSERT has more 0/1
                ' flag columns than any other case.
                Case Moduller.Siparisler

                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView9.FocusedRowHandle = -1
                                GridView9.ClearColumnsFilter()
                                cmd.CommandText = "delete from SIPFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView9.DataRowCount - 1
                                    If GridView9.GetRowCellValue(i, "SIPGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 18 columns, bound as @p0 to @p17. Eight flags are
                                    ' mapped to 0/1: ONAY, KDVDAHIL, OTVFLAG, KDVOTVBLOKAJ,
                                    ' REZERVAYIR, TESLIMKARSILA, KESINSIP and KAPALISIP.
                                    ' SIPFTMAXSATIR is passed as text.
                                    cmd.CommandText = "INSERT SIPFISTIP 
                    (SIPFTMODUL, SIPFTNO, SIPFTKOD, SIPFTACIKLAMA, SIPFTONAY, SIPFTEVRAKNO, SIPFTDIZDOS, SIPFTIRSFTNO, SIPFTFATFTNO, SIPFTKDVDAHIL, 
                    SIPFTMAXSATIR, SIPFTOTVFLAG, SIPFTKDVOTVBLOKAJ, SIPFTREZERVAYIR, SIPFTTESLIMKARSILA, SIPFTKESINSIP, SIPFTKAPALISIP, SIPFTEEVRAKNO) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Siparisler) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTONAY").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPFTIRSFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPFTFATFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTKDVDAHIL").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTKDVDAHIL").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPFTMAXSATIR").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTOTVFLAG").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTOTVFLAG").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTKDVOTVBLOKAJ").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTKDVOTVBLOKAJ").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTREZERVAYIR").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTREZERVAYIR").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTTESLIMKARSILA").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTTESLIMKARSILA").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTKESINSIP").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTKESINSIP").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView9.GetRowCellValue(i, "SIPFTKAPALISIP").ToString.Trim = False.ToString, 0, If(GridView9.GetRowCellValue(i, "SIPFTKAPALISIP").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView9.GetRowCellValue(i, "SIPFTEEVRAKNO").ToString.Trim) & ")"
                                    ' Worked example: SIPFTMAXSATIR is the eleventh value, so it
                                    ' binds as @p10 and is sent as the trimmed cell text. The flag
                                    ' SIPFTOTVFLAG right after it binds as @p11 and carries "0" or
                                    ' "1".
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)
                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try

                        End If

                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Kasa pairs with GridView10 and KASFISTIP. Its column list differs from
                ' the bank case's only in the prefix and in BANFTKASFTNO, which the bank table has
                ' and this one lacks.
                Case Moduller.Kasa
                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView10.FocusedRowHandle = -1
                                GridView10.ClearColumnsFilter()
                                cmd.CommandText = "delete from KASFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView10.DataRowCount - 1
                                    If GridView10.GetRowCellValue(i, "KASGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 11 columns, bound as @p0 to @p10. Only KASFTONAY
                                    ' is mapped to 0/1.
                                    cmd.CommandText = "INSERT KASFISTIP 
                    (KASFTMODUL, KASFTNO, KASFTKOD, KASFTACIKLAMA, KASFTONAY, KASFTEVRAKNO, KASFTDIZDOS, KASFTKARFTNO, KASFTCARFTNO, KASFTMUHFTNO, KASFTMUHGRUP) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Kasa) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView10.GetRowCellValue(i, "KASFTONAY").ToString.Trim = False.ToString, 0, If(GridView10.GetRowCellValue(i, "KASFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASFTKARFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASFTCARFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASFTMUHFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView10.GetRowCellValue(i, "KASFTMUHGRUP").ToString.Trim) & ")"
                                    ' Worked example: KASFTMUHGRUP is the last of 11 values and
                                    ' binds as @p10. KASFTKARFTNO, the eighth value, binds as @p7.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)
                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try

                        End If
                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Banka pairs with GridView11, the grid whose cells bnkbttn fills from
                ' its pickers in the other partial class file. Values picked there reach BANFISTIP
                ' only when this save commits.
                Case Moduller.Banka
                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView11.FocusedRowHandle = -1
                                GridView11.ClearColumnsFilter()
                                cmd.CommandText = "delete from BANFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView11.DataRowCount - 1
                                    If GridView11.GetRowCellValue(i, "BANGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 12 columns, bound as @p0 to @p11. Only BANFTONAY
                                    ' is mapped to 0/1.
                                    cmd.CommandText = "INSERT BANFISTIP 
                    (BANFTMODUL, BANFTNO, BANFTKOD, BANFTACIKLAMA, BANFTONAY, BANFTEVRAKNO, BANFTDIZDOS, BANFTKARFTNO, BANFTCARFTNO, BANFTMUHFTNO, BANFTKASFTNO, BANFTMUHGRUP) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Banka) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView11.GetRowCellValue(i, "BANFTONAY").ToString.Trim = False.ToString, 0, If(GridView11.GetRowCellValue(i, "BANFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTKARFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTCARFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTMUHFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTKASFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView11.GetRowCellValue(i, "BANFTMUHGRUP").ToString.Trim) & ")"
                                    ' Worked example: BANFTKASFTNO is the eleventh value and binds
                                    ' as @p10, and BANFTMUHGRUP follows as @p11. Like every value
                                    ' that is not a flag, both are sent as trimmed text.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)
                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try

                        End If
                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                ' Moduller.Satislar pairs with GridView13 and SATFISTIP. GridView13 is also the
                ' grid that satbttn's pickers write into.
                Case Moduller.Satislar
                    Try
                        Dim cevap As DialogResult : cevap = Msg.Sor(Msg.AskSave, False)
                        If cevap = DialogResult.OK Then
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Baglan.Open()
                            cmd.Connection = Baglan
                            Dim transaction As SqlTransaction : transaction = Baglan.BeginTransaction : cmd.Transaction = transaction
                            Try
                                GridView13.FocusedRowHandle = -1
                                GridView13.ClearColumnsFilter()
                                cmd.CommandText = "delete from SATFISTIP"
                                cmd.ExecuteNonQuery()

                                For i As Integer = 0 To GridView13.DataRowCount - 1
                                    If GridView13.GetRowCellValue(i, "SATGENFTNO").ToString.Trim = "" Then
                                        Continue For
                                    End If

                                    cmd.Parameters.Clear()
                                    ' There are 16 columns, bound as @p0 to @p15. Five flags are
                                    ' mapped to 0/1: ONAY, KDVDAHIL, OTVFLAG, KDVOTVBLOKAJ and
                                    ' KAPALI. SATFTMAXSATIR is passed as text.
                                    cmd.CommandText = "INSERT SATFISTIP 
                    (SATFTMODUL, SATFTNO, SATFTKOD, SATFTACIKLAMA, SATFTONAY, SATFTEVRAKNO, SATFTDIZDOS, SATFTIRSFTNO, SATFTFATFTNO, SATFTSIPFTNO, SATFTKDVDAHIL, SATFTMAXSATIR,SATFTOTVFLAG, SATFTKDVOTVBLOKAJ, SATFTKAPALI, SATFTEEVRAKNO ) 
                    VALUES(
                    " & SqlParametre(cmd, Moduller.Satislar) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATGENFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATGENFTKOD").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATGENFTACIKLAMA").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView13.GetRowCellValue(i, "SATFTONAY").ToString.Trim = False.ToString, 0, If(GridView13.GetRowCellValue(i, "SATFTONAY").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTEVRAKNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTDIZDOS").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTIRSFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTFATFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTSIPFTNO").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView13.GetRowCellValue(i, "SATFTKDVDAHIL").ToString.Trim = False.ToString, 0, If(GridView13.GetRowCellValue(i, "SATFTKDVDAHIL").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTMAXSATIR").ToString.Trim) & ",
                    " & SqlParametre(cmd, If(GridView13.GetRowCellValue(i, "SATFTOTVFLAG").ToString.Trim = False.ToString, 0, If(GridView13.GetRowCellValue(i, "SATFTOTVFLAG").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView13.GetRowCellValue(i, "SATFTKDVOTVBLOKAJ").ToString.Trim = False.ToString, 0, If(GridView13.GetRowCellValue(i, "SATFTKDVOTVBLOKAJ").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, If(GridView13.GetRowCellValue(i, "SATFTKAPALI").ToString.Trim = False.ToString, 0, If(GridView13.GetRowCellValue(i, "SATFTKAPALI").ToString.Trim = True.ToString, 1, 0))) & ",
                    " & SqlParametre(cmd, GridView13.GetRowCellValue(i, "SATFTEEVRAKNO").ToString.Trim) & ")"
                                    ' Worked example: SATFTSIPFTNO is the tenth value, @p9, and
                                    ' SATFTKDVDAHIL follows as @p10. Of the 16 values, five are
                                    ' flag results and the rest are trimmed cell text, and all of
                                    ' them are sent as strings.
                                    cmd.ExecuteNonQuery()
                                Next
                                transaction.Commit()
                                Msg.Mesaj(Msg.Saved, False)
                            Catch ex As Exception
                                transaction.Rollback()
                                Msg.Hata(ex)
                            End Try

                        End If
                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

            End Select
        Catch ex As Exception
            ' This outermost Catch reports errors from the first Close, the first Open or the
            ' command setup. Errors inside a Case are already caught and shown there, so a single
            ' failure normally produces a single message.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one value to the command as the next numbered parameter and returns its name so the
    ''' caller can splice the name into the SQL text. The grid text reaches the server as a
    ''' parameter value, not as part of the statement.
    ''' </summary>
    Private Function SqlParametre(cmd As SqlCommand, deger As Object) As String
        ' The name comes from the current parameter count. On an empty collection the first call
        ' yields "@p0", the next "@p1", and so on, so names follow call order. In each INSERT that
        ' is the left-to-right order of the string concatenation.
        Dim ad As String = "@p" & cmd.Parameters.Count
        ' Every value is converted with CStr, so each parameter is a string. That includes the
        ' module value and the 0/1 flags, which arrive as "0" and "1". The server converts each
        ' string to its column's type. Text that does not convert fails the statement and rolls
        ' back the whole save.
        cmd.Parameters.AddWithValue(ad, CStr(deger))
        ' Returning the name instead of the value lets the INSERT text hold only placeholders. In
        ' the stock case, the fifth call returns "@p4", and that placeholder lands in the
        ' STKFTONAY slot, carrying "0" or "1".
        Return ad
    End Function

End Class
