' Edits one warehouse record in the DEPO table of the company database named by SirketName. The
' user types or picks a code, the row is loaded into the editors, and save or delete writes it
' back. The durum editor's text is the mode flag: "Yeni Kart" while a code is being entered, "Eski
' Kart" once a record is loaded or saved. Bekle tracks unsaved edits, and handlers that would
' discard the screen ask first while it is True. Each database access reuses the shared Baglan
' connection. Writes run in a transaction that deletes and re-inserts the LOCKTABLE row with
' LOCKMODUL 15.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports DevExpress.Utils
Imports ObredexCommon.Obredex
Imports DevExpress.Utils.Menu
Imports System.ComponentModel

Public Class FrmDepoKarti
    ''' <summary>
    ''' Shared by every query in the form. Each handler closes it if a previous path left it open
    ''' before opening it again, since a connection still holding an open data reader cannot run
    ''' another command.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New ObredexCommon.Obredex.Editors.Messages
    Private KulKod As String = ObredexCommon.Islemler.KulKod
    ''' <summary>
    ''' Set to True by the shared TextChanged handler, including when code assigns editor text.
    ''' yeni_depo, eski_depo and a successful save reset it only after their own assignments, so
    ''' loading or clearing does not count as an edit.
    ''' </summary>
    Private Bekle As Boolean = False
    ''' <summary>
    ''' Each action handler calls Yetki.Depo with its action kind and leaves at once when it returns
    ''' False.
    ''' </summary>
    Private Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command, MasterName)
    ''' <summary>
    ''' Used only after a committed save, to write the change-log entry.
    ''' </summary>
    Private Genel As New ObredexCommon.Obredex.Data.Eta.Genel(Command)

    ''' <summary>
    ''' Closing goes through FrmDepoKarti_FormClosing, so unsaved changes still raise the prompt.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The list is shown before the unsaved-changes question, so the question only comes up once a
    ''' row was actually picked. Cancelling the question keeps the current screen untouched.
    ''' </summary>
    Private Sub btnList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnList.ItemClick
        Try
            If Yetki.Depo(Obredex.Yetki.Depo.Listeleme, True) = False Then
                Exit Sub
            End If
            Dim sfrm As New FrmListDepo
            If sfrm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If Bekle = True Then
                    If Msg.Sor(Msg.AskAdd, True) = System.Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If
                End If
                ' Only the first selected row is used, even if the list returned several.
                eski_depo(sfrm.Result(0).DepKod)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' EditValueChanged only reacts to later changes of durum, so the initial colouring for the
    ''' designer's starting text is applied here. The label captions are then read per module rather
    ''' than fixed.
    ''' </summary>
    Private Sub FrmDepoKarti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Me.durum.Text.Trim = "Eski Kart" Then
                Me.durum.ForeColor = Color.White
                Me.durum.BackColor = Color.Red
            Else
                Me.durum.ForeColor = Color.Black
                Me.durum.BackColor = Color.Transparent
            End If
            ' One Titles reader for the Depolar module serves both caption queries below.
            Dim Oct As New ObredexCommon.Obredex.Data.Eta.Titles(Command, Obredex.Enums.Moduller.Depolar)
            Dim Ot As ObredexCommon.Obredex.Data.Eta.Titles.IResult

            ' Ot.Saha1 to Saha5 map in order to the five special-code labels, matching the
            ' txtdepoozkod1 to 5 editors.
            Ot = Oct.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.OzKod)
            Me.lblozkod1.Text = Ot.Saha1
            Me.lblozkod2.Text = Ot.Saha2
            Me.lblozkod3.Text = Ot.Saha3
            Me.lblozkod4.Text = Ot.Saha4
            Me.lblozkod5.Text = Ot.Saha5

            ' The same five-slot result, now for the description labels above txtdepoaciklama1 to
            ' 5.
            Ot = Oct.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Aciklama)
            Me.lblacik1.Text = Ot.Saha1
            Me.lblacik2.Text = Ot.Saha2
            Me.lblacik3.Text = Ot.Saha3
            Me.lblacik4.Text = Ot.Saha4
            Me.lblacik5.Text = Ot.Saha5
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With unsaved edits, OK on the question discards them; any other answer keeps the screen as
    ''' it is.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = System.Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            yeni_depo()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion needs a loaded record and the delete permission. It is refused when stock movements
    ''' reference the code, and otherwise runs in one transaction after a confirmation.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If Me.durum.Text = "Eski Kart" Then
                If Yetki.Depo(Obredex.Yetki.Depo.Silme, True) = False Then
                    Exit Sub
                End If

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim sql As New SqlClient.SqlCommand
                sql.Connection = Baglan
                ' The parameter stays on this command and is reused by the DELETE statements
                ' inside the transaction below.
                sql.Parameters.AddWithValue("@DEPKOD", txtdepokodu.Text.Trim)
                ' Looks the code up both as STKHARANADEPO and as STKHARKARDEPO in STKHAR; the
                ' UNION ALL returns a row if either column matches. For example, a warehouse that
                ' only ever received transfers still blocks the delete.
                sql.CommandText = "SELECT DISTINCT * FROM (select DISTINCT STKHARANADEPO from " + SirketName + "..STKHAR WITH(NOLOCK) WHERE STKHARANADEPO=@DEPKOD" + ControlChars.NewLine + _
                                    "union all " + ControlChars.NewLine + _
                                    "select DISTINCT STKHARKARDEPO from " + SirketName + "..STKHAR WITH(NOLOCK) WHERE STKHARKARDEPO=@DEPKOD)A"
                Dim dr As SqlClient.SqlDataReader = sql.ExecuteReader
                ' One row is enough to block, so only the first Read is checked.
                If dr.Read = True Then
                    Baglan.Close()
                    Msg.Mesaj("Hareket Görmüş Depo Kartı Üzerinde Silme İşlemi Gerçekleştirilemez ...", True)
                    Exit Sub
                Else
                    Baglan.Close()
                End If

                If Msg.Sor("Depo Kartını Silmek İstediğinizden Emin misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then
                    ' The connection was closed after the movement check, so it is reopened before
                    ' the transaction starts.
                    Baglan.Open()
                    Dim trans As SqlClient.SqlTransaction = Baglan.BeginTransaction
                    sql.Transaction = trans
                    Try
                        ' Order inside the transaction: the LOCKTABLE row for module 15 is
                        ' deleted, then the DEPO row and its log rows, then the lock row is
                        ' re-inserted with LOCKDEGER 0 before commit.
                        sql.CommandText = "SELECT * FROM " + SirketName + "..LOCKTABLE WITH(NOLOCK) WHERE LOCKMODUL=15"
                        sql.ExecuteNonQuery()
                        sql.CommandText = "DELETE FROM " + SirketName + "..LOCKTABLE WHERE LOCKMODUL=15"
                        sql.ExecuteNonQuery()

                        sql.CommandText = "DELETE FROM " + SirketName + "..DEPO WHERE DEPKOD=@DEPKOD"
                        sql.ExecuteNonQuery()

                        ' Log rows for this code with SIRLOGMODUL 15 and SIRLOGKONU 1 are removed
                        ' together with the card.
                        sql.CommandText = "DELETE FROM " + SirketName + "..SIRKETLOG WHERE SIRLOGMODUL=15 AND SIRLOGKONU=1 AND SIRLOGKYTKODU=@DEPKOD"
                        sql.ExecuteNonQuery()

                        sql.CommandText = "INSERT INTO " + SirketName + "..LOCKTABLE(LOCKMODUL,LOCKDEGER) VALUES(15,0)"
                        sql.ExecuteNonQuery()
                        trans.Commit()
                        Baglan.Close()
                        ' Runs only after commit. It switches the form back to new-card mode,
                        ' which disables delete and navigation through the durum handler.
                        yeni_depo()
                        Msg.Mesaj(Msg.Deleted, False)
                    Catch ex As Exception
                        ' Rollback undoes the lock-row delete as well as the record deletes, so a
                        ' failure leaves the database as before.
                        trans.Rollback()
                        Baglan.Close()
                        Msg.Hata(ex)
                    End Try
                End If

            Else
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears all nineteen editors and returns to new-card mode with the code editable. Each
    ''' assignment fires TextChanged and sets Bekle, so the flag is reset as the last step.
    ''' </summary>
    Sub yeni_depo()
        Try
            Me.txtdepokodu.Text = ""
            Me.txtdepoadi.Text = ""
            Me.txtdepoyetkilikodu.Text = ""
            Me.txtdepoadres1.Text = ""
            Me.txtdepoadres2.Text = ""
            Me.txtdepoadres3.Text = ""
            Me.txtdepotelefon.Text = ""
            Me.txtdepoaciklama1.Text = ""
            Me.txtdepoaciklama2.Text = ""
            Me.txtdepoaciklama3.Text = ""
            Me.txtdepoaciklama4.Text = ""
            Me.txtdepoaciklama5.Text = ""
            Me.txtdepoozkod1.Text = ""
            Me.txtdepoozkod2.Text = ""
            Me.txtdepoozkod3.Text = ""
            Me.txtdepoozkod4.Text = ""
            Me.txtdepoozkod5.Text = ""
            Me.txtdepofiyat.Text = ""
            Me.txtdepoyetkiliadi.Text = ""
            ' durum_EditValueChanged reacts to this value by disabling delete, navigation,
            ' record-info and print.
            Me.durum.Text = "Yeni Kart"
            Me.txtdepokodu.Properties.ReadOnly = False
            Me.txtdepokodu.Focus()
            Bekle = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by both save buttons; e.Item tells them apart only after a successful commit. Checks
    ''' run in order: permission by mode, required code and name, code length, price number, and a
    ''' duplicate code for new cards. Only then come the confirmation and the transactional write.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try

            If Me.durum.Text = "Yeni Kart" Then
                ' New cards need the new-record permission; a loaded card needs the edit
                ' permission.
                If Yetki.Depo(Obredex.Yetki.Depo.YeniKayit, True) = False Then
                    Exit Sub
                End If
            Else
                If Yetki.Depo(Obredex.Yetki.Depo.Duzeltme, True) = False Then
                    Exit Sub
                End If
            End If

            If Me.txtdepokodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Depo Kodu Giriniz ...", True)
                txtdepokodu.Focus()
                Exit Sub
            End If
            If Me.txtdepoadi.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Depo Adı Giriniz ...", True)
                txtdepoadi.Focus()
                Exit Sub
            End If
            ' Len counts the untrimmed text while the stored value is trimmed. For example, 39
            ' characters plus two trailing spaces gives 41 and is rejected.
            If Len(txtdepokodu.Text) > 40 Then
                txtdepokodu.Focus()
                Msg.Mesaj("Depo kodu Maximum 40 Karakter Olmalıdır...", True)
                Exit Sub
            End If
            'Kontroller

            If Me.txtdepofiyat.Text.Trim <> "" Then
                ' "YAO" is accepted as a price number without a lookup in STKFIYTIP.
                If Me.txtdepofiyat.Text.Trim = "YAO" Then
                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim sqlk As New SqlClient.SqlCommand
                    sqlk.Connection = Baglan
                    ' A timeout of 0 lets this lookup wait without limit.
                    sqlk.CommandTimeout = 0
                    sqlk.Parameters.AddWithValue("@FIYNO", Me.txtdepofiyat.Text.Trim)
                    sqlk.CommandText = "select STKFTFIYNO from " + SirketName + "..STKFIYTIP WITH(NOLOCK) WHERE  STKFTFIYNO=@FIYNO"
                    Dim drk As SqlClient.SqlDataReader = sqlk.ExecuteReader
                    If drk.Read = True Then
                        Baglan.Close()
                    Else
                        Baglan.Close()
                        Msg.Mesaj("Belirtmiş Olduğunuz Fiyat No Bulunamadı ...", True)
                        Exit Sub
                    End If
                End If

            End If

            ' Before the confirmation, a new code is rejected if DEPO already has it, and the
            ' price number is looked up again. The same duplicate check is repeated under lock
            ' inside the transaction.
            If Me.durum.Text = "Yeni Kart" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim sqll As New SqlClient.SqlCommand
                sqll.Connection = Baglan
                sqll.Parameters.AddWithValue("@DEPKOD", Me.txtdepokodu.Text.Trim)
                sqll.Parameters.AddWithValue("@FIYNO", Me.txtdepofiyat.Text.Trim)
                sqll.CommandText = "SELECT TOP 1 DEPKOD FROM " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
                Dim drr As SqlClient.SqlDataReader = sqll.ExecuteReader
                If drr.Read = True Then
                    Baglan.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Depo Kodu Daha Önce Tanımlanmış." + ControlChars.NewLine + "Lütfen Geçerli Bir Kod Belirtiniz ...", True)
                    Exit Sub
                Else
                    ' The reader must be closed before the same connection runs the price query.
                    drr.Close()
                    ' The second price lookup is skipped when the field is empty or "YAO",
                    ' matching the first check.
                    If Me.txtdepofiyat.Text.Trim = "" OrElse Me.txtdepofiyat.Text.Trim = "YAO" Then
                    Else
                        sqll.CommandText = "select TOP 1 STKFTFIYNO FROM " + SirketName + "..STKFIYTIP WHERE STKFTFIYNO=@FIYNO"
                        Dim drp As SqlClient.SqlDataReader = sqll.ExecuteReader
                        If drp.Read = True Then
                            drp.Close()
                        Else
                            Baglan.Close()
                            Msg.Mesaj("Belirtmiş Olduğuz Fiyat No Bulunamamıştır ...", True)
                            Me.txtdepofiyat.Focus()
                            Exit Sub
                        End If
                    End If
                End If
                Baglan.Close()
            End If

            ' All DEPO and LOCKTABLE writes below share one transaction; the change log is written
            ' after commit. An exception before commit rolls every step back and leaves the form as it was.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim sql As New SqlClient.SqlCommand
                Dim trans As SqlClient.SqlTransaction = Baglan.BeginTransaction
                sql.Transaction = trans
                sql.Connection = Baglan
                sql.CommandTimeout = 0
                ' Every parameter is bound once from the trimmed editor text and shared by all
                ' statements in the transaction.
                sql.Parameters.AddWithValue("@DEPKOD", Me.txtdepokodu.Text.Trim)
                sql.Parameters.AddWithValue("@DEPADI", Me.txtdepoadi.Text.Trim)
                sql.Parameters.AddWithValue("@DEPYETKODU", Me.txtdepoyetkilikodu.Text.Trim)
                sql.Parameters.AddWithValue("@DEPYETADI", Me.txtdepoyetkiliadi.Text.Trim)
                sql.Parameters.AddWithValue("@DEPADRES1", Me.txtdepoadres1.Text.Trim)
                sql.Parameters.AddWithValue("@DEPADRES2", Me.txtdepoadres2.Text.Trim)
                sql.Parameters.AddWithValue("@DEPADRES3", Me.txtdepoadres3.Text.Trim)
                sql.Parameters.AddWithValue("@DEPTELEFON", Me.txtdepotelefon.Text.Trim)
                sql.Parameters.AddWithValue("@DEPACIKLAMA1", Me.txtdepoaciklama1.Text.Trim)
                sql.Parameters.AddWithValue("@DEPACIKLAMA2", Me.txtdepoaciklama2.Text.Trim)
                sql.Parameters.AddWithValue("@DEPACIKLAMA3", Me.txtdepoaciklama3.Text.Trim)
                sql.Parameters.AddWithValue("@DEPACIKLAMA4", Me.txtdepoaciklama4.Text.Trim)
                sql.Parameters.AddWithValue("@DEPACIKLAMA5", Me.txtdepoaciklama5.Text.Trim)
                sql.Parameters.AddWithValue("@DEPOZKOD1", Me.txtdepoozkod1.Text.Trim)
                sql.Parameters.AddWithValue("@DEPOZKOD2", Me.txtdepoozkod2.Text.Trim)
                sql.Parameters.AddWithValue("@DEPOZKOD3", Me.txtdepoozkod3.Text.Trim)
                sql.Parameters.AddWithValue("@DEPOZKOD4", Me.txtdepoozkod4.Text.Trim)
                sql.Parameters.AddWithValue("@DEPOZKOD5", Me.txtdepoozkod5.Text.Trim)
                sql.Parameters.AddWithValue("@DEPOFIYATNO", Me.txtdepofiyat.Text.Trim)
                Try
                    sql.CommandText = "SELECT * FROM " + SirketName + "..LOCKTABLE WITH(NOLOCK) WHERE LOCKMODUL=15"
                    sql.ExecuteNonQuery()
                    sql.CommandText = "DELETE FROM " + SirketName + "..LOCKTABLE WHERE LOCKMODUL=15"
                    sql.ExecuteNonQuery()

                    If Me.durum.Text = "Yeni Kart" Then
                        ' UPDLOCK with HOLDLOCK keeps the key range locked until the transaction
                        ' ends. Another session therefore cannot insert the same DEPKOD between
                        ' this check and the INSERT below.
                        sql.CommandText = "SELECT TOP 1 DEPKOD FROM " + SirketName + "..DEPO WITH(UPDLOCK,HOLDLOCK) WHERE DEPKOD=@DEPKOD"
                        If sql.ExecuteScalar IsNot Nothing Then
                            trans.Rollback()
                            Baglan.Close()
                            Msg.Mesaj("Belirtmiş Olduğunuz Depo Kodu Daha Önce Tanımlanmış." + ControlChars.NewLine + "Lütfen Geçerli Bir Kod Belirtiniz ...", True)
                            Exit Sub
                        End If
                    End If

                    ' Saving is delete-then-insert rather than UPDATE. For a loaded card this
                    ' replaces the row with the editor values; for a new card it finds nothing to
                    ' delete.
                    sql.CommandText = "delete FROM " + SirketName + "..DEPO WHERE DEPKOD=@DEPKOD"
                    sql.ExecuteNonQuery()

                    ' Only new cards delete SIRKETLOG rows for this code, module and SIRLOGKONU 1
                    ' before inserting; editing a loaded card keeps its log rows.
                    If Me.durum.Text = "Eski Kart" Then
                    Else
                        sql.CommandText = "delete from " + SirketName + "..SIRKETLOG WHERE SIRLOGMODUL='" & Obredex.Enums.Moduller.Depolar & "' AND SIRLOGKONU=1 AND SIRLOGKYTKODU=@DEPKOD"
                        sql.ExecuteNonQuery()
                    End If

                    sql.CommandText = "INSERT INTO " + SirketName + "..DEPO(DEPKOD,DEPADI,DEPYETKODU,DEPYETADI,DEPADRES1,DEPADRES2,DEPADRES3,DEPTELEFON,DEPACIKLAMA1,DEPACIKLAMA2," + ControlChars.NewLine + _
                                            "DEPACIKLAMA3,DEPACIKLAMA4,DEPACIKLAMA5,DEPOZKOD1,DEPOZKOD2,DEPOZKOD3,DEPOZKOD4,DEPOZKOD5,DEPOFIYATNO) VALUES(@DEPKOD,@DEPADI" + ControlChars.NewLine + _
                                             ",@DEPYETKODU,@DEPYETADI,@DEPADRES1,@DEPADRES2,@DEPADRES3," + ControlChars.NewLine + _
                                            "@DEPTELEFON,@DEPACIKLAMA1,@DEPACIKLAMA2,@DEPACIKLAMA3,@DEPACIKLAMA4," + ControlChars.NewLine + _
                                            "@DEPACIKLAMA5,@DEPOZKOD1,@DEPOZKOD2,@DEPOZKOD3,@DEPOZKOD4,@DEPOZKOD5,@DEPOFIYATNO)"
                    sql.ExecuteNonQuery()

                    sql.CommandText = "INSERT INTO " + SirketName + "..LOCKTABLE(LOCKMODUL,LOCKDEGER) VALUES(15,0)"
                    sql.ExecuteNonQuery()
                    ' Everything up to here commits together. The log write below runs on its own
                    ' through Genel, outside this transaction.
                    trans.Commit()
                    Baglan.Close()

                    Genel.SetSirketLog(Obredex.Enums.Moduller.Depolar, ObredexCommon.Islemler.KulKod, 0, Me.txtdepokodu.Text.Trim, Obredex.Enums.Eta.SirlogKytTipi.Degisiklik, Obredex.Enums.Eta.SirlogKonu.Hareket)
                    Me.durum.Text = "Eski Kart"

                    ' After saving, the code stays fixed, so later saves always replace the same
                    ' DEPO row.
                    Me.txtdepokodu.Properties.ReadOnly = True
                    Bekle = False

                    Msg.Mesaj(Msg.Saved, False)
                    ' The "save and new" button clears the form for the next entry; plain save
                    ' keeps the saved record on screen.
                    If e.Item.Name = btnKaydetYeni.Name Then
                        yeni_depo()
                    Else

                    End If
                Catch ex As Exception
                    ' After Commit or Rollback the transaction's Connection becomes Nothing. This
                    ' guard skips a second rollback when the failure happened after commit or
                    ' after the duplicate rollback.
                    If trans.Connection IsNot Nothing Then trans.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Hata(ex)
                End Try

            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the view permission. Fills every editor from the DEPO row with trimmed text, and a
    ''' NULL column becomes an empty string through ToString. When no row matches, a message is
    ''' shown and the editors keep their previous values.
    ''' </summary>
    Sub eski_depo(depokodu As String)

        Try
            If Yetki.Depo(Obredex.Yetki.Depo.Goruntuleme, True) = False Then
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sql As New SqlClient.SqlCommand
            sql.Connection = Baglan
            sql.CommandTimeout = 0
            sql.Parameters.AddWithValue("@DEPKOD", depokodu)
            sql.CommandText = "SELECT top 1 * FROM " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
            Dim dr As SqlClient.SqlDataReader = sql.ExecuteReader
            If dr.Read = True Then
                ' The code editor receives the argument as passed, not the stored DEPKOD column.
                Me.txtdepokodu.Text = depokodu
                Me.txtdepoadi.Text = dr("DEPADI").ToString.Trim
                Me.txtdepoyetkiliadi.Text = dr("DEPYETADI").ToString.Trim
                Me.txtdepoyetkilikodu.Text = dr("DEPYETKODU").ToString.Trim
                Me.txtdepoadres1.Text = dr("DEPADRES1").ToString.Trim
                Me.txtdepoadres2.Text = dr("DEPADRES2").ToString.Trim
                Me.txtdepoadres3.Text = dr("DEPADRES3").ToString.Trim
                Me.txtdepotelefon.Text = dr("DEPTELEFON").ToString.Trim
                Me.txtdepoaciklama1.Text = dr("DEPACIKLAMA1").ToString.Trim
                Me.txtdepoaciklama2.Text = dr("DEPACIKLAMA2").ToString.Trim
                Me.txtdepoaciklama3.Text = dr("DEPACIKLAMA3").ToString.Trim
                Me.txtdepoaciklama4.Text = dr("DEPACIKLAMA4").ToString.Trim
                Me.txtdepoaciklama5.Text = dr("DEPACIKLAMA5").ToString.Trim
                Me.txtdepoozkod1.Text = dr("DEPOZKOD1").ToString.Trim
                Me.txtdepoozkod2.Text = dr("DEPOZKOD2").ToString.Trim
                Me.txtdepoozkod3.Text = dr("DEPOZKOD3").ToString.Trim
                Me.txtdepoozkod4.Text = dr("DEPOZKOD4").ToString.Trim
                Me.txtdepoozkod5.Text = dr("DEPOZKOD5").ToString.Trim
                Me.txtdepofiyat.Text = dr("DEPOFIYATNO").ToString.Trim
                dr.Close()
                ' Switching to loaded mode locks the code and, through durum_EditValueChanged,
                ' enables delete, navigation, record-info and print.
                Me.durum.Text = "Eski Kart"
                Me.txtdepokodu.Properties.ReadOnly = True
                ' Cleared after all assignments above, because each assignment fired TextChanged.
                Bekle = False

            Else
                Baglan.Close()
                Msg.Mesaj("Depo Kartı Bulunamadı ...", True)
            End If
            Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the record-info dialog only for a loaded card, passing the module, 0 and the trimmed
    ''' code.
    ''' </summary>
    Private Sub btnKayitBilgi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKayitBilgi.ItemClick
        Try
            If Me.durum.Text = "Eski Kart" Then
                Dim sfrm As New FrmKayitBilgi(Obredex.Enums.Moduller.Depolar, 0, Me.txtdepokodu.Text.Trim)
                sfrm.ShowDialog()
            End If

        Catch ex As Exception

        End Try
    End Sub

    
    ''' <summary>
    ''' With unsaved edits, the form closes only on OK; any other answer cancels the close. Without
    ''' edits, closing always proceeds.
    ''' </summary>
    Private Sub FrmDepoKarti_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = System.Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the price field from the first row picked in the price-type list. The assignment
    ''' counts as an edit.
    ''' </summary>
    Private Sub txtdepofiyat_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtdepofiyat.ButtonClick
        Try
            Dim sfrm As New FrmListStkFiyatTip
            If sfrm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.txtdepofiyat.Text = sfrm.Result(0).FiyNo.ToString
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler for all five special-code editors. The sender's name selects slot 1 to 5 for
    ''' FrmListOzkod, and each name in the Handles list matches one case. The picked code is written
    ''' back into the same editor that raised the event.
    ''' </summary>
    Private Sub txtdepoozkod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtdepoozkod1.ButtonClick, txtdepoozkod2.ButtonClick, txtdepoozkod3.ButtonClick, txtdepoozkod4.ButtonClick, txtdepoozkod5.ButtonClick
        Try
            Dim modul As Obredex.Enums.Moduller = Obredex.Enums.Moduller.Depolar
            Dim ozkod As Integer = 0
            Select Case CType(sender, DevExpress.XtraEditors.ButtonEdit).Name.ToString
                Case txtdepoozkod1.Name
                    ozkod = 1
                Case txtdepoozkod2.Name
                    ozkod = 2
                Case txtdepoozkod3.Name
                    ozkod = 3
                Case txtdepoozkod4.Name
                    ozkod = 4
                Case txtdepoozkod5.Name
                    ozkod = 5
            End Select
            Dim sfrm As New FrmListOzkod(ozkod, modul)
            If sfrm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = sfrm.Result(0).OzKod
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loaded mode shows a red badge and enables delete, navigation, record-info and print. Every
    ''' other value disables them. Only the loaded branch sets the code editor's ReadOnly here;
    ''' yeni_depo resets it through Properties.ReadOnly.
    ''' </summary>
    Private Sub durum_EditValueChanged(sender As Object, e As EventArgs) Handles durum.EditValueChanged
        Try
            If Me.durum.Text.Trim = "Eski Kart" Then
                Me.durum.ForeColor = Color.White
                Me.durum.BackColor = Color.Red
                Me.txtdepokodu.ReadOnly = True
                Me.btnSil.Enabled = True
                Me.btnOnceki.Enabled = True
                Me.btnSonraki.Enabled = True
                Me.btnIlk.Enabled = True
                Me.btnSon.Enabled = True
                Me.btnKayitBilgi.Enabled = True
                Me.btnYazdir.Enabled = True
            Else
                Me.durum.ForeColor = Color.Black
                Me.durum.BackColor = Color.Transparent
                Me.btnSil.Enabled = False
                Me.btnOnceki.Enabled = False
                Me.btnSonraki.Enabled = False
                Me.btnIlk.Enabled = False
                Me.btnSon.Enabled = False
                Me.btnKayitBilgi.Enabled = False
                Me.btnYazdir.Enabled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmDepoKarti_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub

    ''' <summary>
    ''' One handler for all nineteen editors, the code included. Any text change, whether typed or
    ''' assigned by code, marks the screen as unsaved.
    ''' </summary>
    Private Sub txtdepoaciklama5_TextChanged(sender As Object, e As EventArgs) Handles _
        txtdepoaciklama5.TextChanged, txtdepoaciklama4.TextChanged, txtdepotelefon.TextChanged, txtdepoyetkiliadi.TextChanged, _
        txtdepoaciklama3.TextChanged, txtdepoadres3.TextChanged, txtdepoyetkilikodu.TextChanged, txtdepoaciklama2.TextChanged, _
        txtdepoadres2.TextChanged, txtdepoadi.TextChanged, txtdepoaciklama1.TextChanged, txtdepoadres1.TextChanged, _
        txtdepofiyat.TextChanged, txtdepoozkod1.TextChanged, txtdepoozkod2.TextChanged, txtdepoozkod3.TextChanged, txtdepoozkod4.TextChanged, _
        txtdepoozkod5.TextChanged, txtdepokodu.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub


    Private Sub txtdepokodu_Leave(sender As Object, e As EventArgs) Handles txtdepokodu.Leave
        Try
            If Me.txtdepokodu.Text.Trim = "" Then Exit Sub
            ' Loaded cards are skipped because their code is already read-only and known to exist.
            If Me.durum.Text.Trim = "Eski Kart" Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sql As New SqlClient.SqlCommand
            sql.CommandTimeout = 0
            sql.Connection = Baglan
            sql.Parameters.AddWithValue("@DEPKOD", txtdepokodu.Text.Trim)
            ' When a typed new code already exists, the user is offered to open it instead of
            ' creating a duplicate. Declining returns focus to the code editor.
            sql.CommandText = "SELECT TOP 1 DEPKOD FROM " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD=@DEPKOD"
            Dim dr As SqlClient.SqlDataReader = sql.ExecuteReader
            If dr.Read = True Then
                Dim bufferkod As String = dr("DEPKOD").ToString.Trim
                If Msg.Sor("Depo Kartı Bulundu Açmak İster Misiniz ...", False) = System.Windows.Forms.DialogResult.OK Then
                    ' eski_depo closes and reopens Baglan itself before its own query.
                    eski_depo(bufferkod)
                Else
                    dr.Close()
                    Baglan.Close()
                    Me.txtdepokodu.Focus()
                    Exit Sub
                End If
                dr.Close()
                Baglan.Close()
            Else
                dr.Close()
                Baglan.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for first, previous, next and last, used only in loaded mode. Previous and next
    ''' compare DEPKOD as a string in the column's collation. For example, with codes A1, A2 and B1
    ''' and A2 shown, next loads B1 and previous loads A1. At either end no row comes back, and the
    ''' current record stays.
    ''' </summary>
    Private Sub btnOnceki_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOnceki.ItemClick, btnSonraki.ItemClick, btnIlk.ItemClick, btnSon.ItemClick
        Try
            If Me.durum.Text.Trim = "Eski Kart" Then
                If Bekle = True Then
                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş ..." + ControlChars.NewLine + "Yinede Devam Etmek İstediğinizden Emin misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If

                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim sql As New SqlClient.SqlCommand
                sql.Connection = Baglan
                ' The parameter is bound for all four buttons; first and last ignore it.
                sql.Parameters.AddWithValue("@DEPKOD", txtdepokodu.Text.ToString.Trim)

                If e.Item.Name = Me.btnSonraki.Name Then
                    sql.CommandText = "select TOP 1 DEPKOD from " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD>@DEPKOD ORDER BY DEPKOD ASC"
                ElseIf e.Item.Name = Me.btnOnceki.Name Then
                    sql.CommandText = "select TOP 1 DEPKOD from " + SirketName + "..DEPO WITH(NOLOCK) WHERE DEPKOD<@DEPKOD ORDER BY DEPKOD DESC"
                ElseIf e.Item.Name = Me.btnIlk.Name Then
                    sql.CommandText = "select TOP 1 DEPKOD from " + SirketName + "..DEPO WITH(NOLOCK) ORDER BY DEPKOD ASC"
                ElseIf e.Item.Name = Me.btnSon.Name Then
                    sql.CommandText = "select TOP 1 DEPKOD from " + SirketName + "..DEPO WITH(NOLOCK) ORDER BY DEPKOD DESC"
                End If
                Dim dra As SqlClient.SqlDataReader = sql.ExecuteReader
                If dra.Read = True Then
                    Dim bufferkod As String = dra("DEPKOD").ToString.Trim
                    dra.Close()
                    ' Closed before eski_depo, which opens the connection again for its own read.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    eski_depo(bufferkod)
                Else
                    dra.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Kayıt Bulunamadı ...", True)
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Focus is set once the form is visible, so typing starts in the code editor.
    ''' </summary>
    Private Sub FrmDepoKarti_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            txtdepokodu.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            If Yetki.Depo(Obredex.Yetki.Depo.Yazdirma, True) = False Then
                Exit Sub
            End If
            ' Passes the current code to the print-design list for the Depolar module, with two
            ' empty strings for the remaining arguments.
            Dim sfrm As New FrmListDizaynTip(Obredex.Enums.Design.Moduller.Depolar, txtdepokodu.Text.Trim, "", "")
            sfrm.ShowDialog()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The listing permission is checked for both editor buttons. Button 0 picks a record from
    ''' FrmListDepo and loads it. Button 1, only when the code is empty, fills in the most recently
    ''' logged code.
    ''' </summary>
    Private Sub txtdepokodu_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtdepokodu.ButtonClick
        Try
            If Yetki.Depo(Obredex.Yetki.Depo.Listeleme, True) = False Then
                Exit Sub
            End If

            If e.Button.Index = 0 Then
                Dim sfrm As New FrmListDepo(True)
                If sfrm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' As in btnList, unsaved edits are questioned only after a row was picked.
                    If Bekle = True Then
                        If Msg.Sor(Msg.AskAdd, True) = System.Windows.Forms.DialogResult.OK Then
                        Else
                            Exit Sub
                        End If
                    End If

                    eski_depo(sfrm.Result(0).DepKod.ToString)
                End If
            ElseIf e.Button.Index = 1 Then
                If Me.txtdepokodu.Text.Trim = "" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim sqlf As New SqlClient.SqlCommand
                    sqlf.Connection = Baglan
                    ' Takes the SIRLOGKYTKODU of the newest log row, by SIRLOGILKTAR, for the
                    ' Depolar module with subject Hareket and type Degisiklik. This is the kind of
                    ' entry a successful save writes.
                    sqlf.CommandText = "SELECT TOP 1 SIRLOGKYTKODU FROM " + SirketName + "..SIRKETLOG  WHERE SIRLOGMODUL='" & Obredex.Enums.Moduller.Depolar & "' AND SIRLOGKONU='" & Obredex.Enums.Eta.SirlogKonu.Hareket & "' AND SIRLOGKYTTIPI='" & Obredex.Enums.Eta.SirlogKytTipi.Degisiklik & "' ORDER BY SIRLOGILKTAR DESC"
                    Dim drr As SqlClient.SqlDataReader = sqlf.ExecuteReader
                    If drr.Read = True Then
                        Dim son_eklenen As String = drr("SIRLOGKYTKODU").ToString
                        drr.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        ' Only the code text is filled in; the record is not loaded, and the
                        ' assignment sets Bekle through TextChanged.
                        Me.txtdepokodu.Text = son_eklenen
                    Else
                        drr.Close()
                        Me.txtdepokodu.Focus()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End If


                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
