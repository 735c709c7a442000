' Maintains carrier cards in the TASKART table of the database named by MasterName, through a form
' whose text boxes map one to one onto the table's columns. eskiTasiyici loads a card by TASKOD
' into the controls. YeniTasiyici blanks the controls. The save handler validates the input, then
' inserts or updates inside a transaction before reloading or clearing the form. Each database
' path closes the shared baglan connection if it is open and then reopens it, so a connection left
' open by an earlier failure is closed before reuse. The Bekle flag tracks unsaved edits: text
' changes set it, loading, clearing and saving reset it, and the new and close actions ask before
' discarding edits.
Imports ObredexCommon
Imports ObredexCommon.Islemler

Public Class FrmTanimTasiyici

    ''' <summary>
    ''' Private connection for this form, built from the connection string of the shared Command
    ''' object's connection. Each method closes it if it is open and opens it again before querying.
    ''' </summary>
    Dim baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(ApplicationName)
    ''' <summary>
    ''' Unsaved-changes flag. It is set by any text box edit in txtTasUnvan_TextChanged and cleared
    ''' after a load, a clear or a successful save. FormClosing and btnYeni_ItemClick consult it.
    ''' </summary>
    Dim Bekle As Boolean = False

    ''' <summary>
    ''' Blanks every text box for a new card. Each assignment raises TextChanged and sets Bekle to
    ''' True, so Bekle is reset only after all fields are cleared; resetting it earlier would leave
    ''' the form marked as edited. cmbTasAktif keeps its current selection.
    ''' </summary>
    Public Sub YeniTasiyici()
        Try
            txtTasAcik1.Text = ""
            txtTasAcik2.Text = ""
            txtTasAcik3.Text = ""
            txtTasKod.Text = ""
            txtTasOzKod.Text = ""
            txtTasOzKod2.Text = ""
            txtTasOzKod3.Text = ""
            txtTasTcNo.Text = ""
            txtTasUnvan.Text = ""
            txtTasUnvan2.Text = ""
            txtTasUnvan3.Text = ""
            txtTasVergiDaireAdi.Text = ""
            txtTasVergiHesNo.Text = ""
            txtTasVergiKod.Text = ""
            txtTasYetkili.Text = ""
            txtTasYetkili2.Text = ""
            txtTasYetkili3.Text = ""
            txtTasKod.Focus()
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the card whose TASKOD equals kod into the controls, trimming the text of each column.
    ''' A Nothing kod is sent as an empty string. When no row matches, the controls keep their
    ''' contents and a message is shown.
    ''' </summary>
    Public Sub eskiTasiyici(kod As String)
        Try
            If baglan.State = ConnectionState.Open Then baglan.Close()

            baglan.Open()
            Dim Command As New SqlClient.SqlCommand
            Command.Connection = baglan
            ' The database name comes from MasterName and is spliced in as text using the
            ' database..table form, while the key itself is passed as a parameter.
            Command.CommandText = "select * from " & MasterName & "..TASKART WITH(NOLOCK) " & vbCrLf &
                                  "WHERE TASKOD = @TASKOD"
            Command.Parameters.AddWithValue("@TASKOD", If(kod, ""))
            Dim rd As SqlClient.SqlDataReader = Command.ExecuteReader()
            If rd.Read Then
                txtTasKod.Text = rd.Item("TASKOD").ToString.Trim
                txtTasUnvan.Text = rd.Item("TASUNVAN").ToString.Trim
                txtTasUnvan2.Text = rd.Item("TASUNVAN2").ToString.Trim
                txtTasUnvan3.Text = rd.Item("TASUNVAN3").ToString.Trim
                txtTasYetkili.Text = rd.Item("TASYETKILI").ToString.Trim
                txtTasYetkili2.Text = rd.Item("TASYETKILI2").ToString.Trim
                txtTasYetkili3.Text = rd.Item("TASYETKILI3").ToString.Trim
                txtTasAcik1.Text = rd.Item("TASACK1").ToString.Trim
                txtTasAcik2.Text = rd.Item("TASACK2").ToString.Trim
                txtTasAcik3.Text = rd.Item("TASACK3").ToString.Trim
                txtTasOzKod.Text = rd.Item("TASOZKOD1").ToString.Trim
                txtTasOzKod2.Text = rd.Item("TASOZKOD2").ToString.Trim
                txtTasOzKod3.Text = rd.Item("TASOZKOD3").ToString.Trim
                txtTasVergiKod.Text = rd.Item("TASVERDAIREKOD").ToString.Trim
                txtTasVergiDaireAdi.Text = rd.Item("TASVERDAIREADI").ToString.Trim
                txtTasVergiHesNo.Text = rd.Item("TASVERHESNO").ToString.Trim
                txtTasTcNo.Text = rd.Item("TASTCKIMLIKNO").ToString.Trim
                ' TASCALFLAG holds the combo box index directly, as written by the save handler;
                ' for example, a stored 1 selects the second item. The Object value is converted
                ' implicitly to Integer.
                cmbTasAktif.SelectedIndex = rd.Item("TASCALFLAG")
                rd.Close()
                If baglan.State = ConnectionState.Open Then baglan.Close()
                ' Filling the boxes above raised TextChanged, so the flag is cleared last to mark
                ' the freshly loaded card as unchanged.
                Bekle = False
            Else
                rd.Close()
                If baglan.State = ConnectionState.Open Then baglan.Close()
                Msg.Mesaj("Taşıyıcı Kartı Bulunamadı ...", True)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both save buttons. Validates the required fields in a fixed order and stops at the
    ''' first gap, showing a message and focusing that box. Then it asks for confirmation, writes
    ''' the card, and either clears the form (btnKaydetYeni) or reloads the saved card.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            If txtTasKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Taşıyıcı Kodunu Giriniz ...", True)
                txtTasKod.Focus()
                Exit Sub
            End If
            ' For the title and contact groups, one filled box out of three is enough; validation
            ' stops here only when all three are empty.
            If txtTasUnvan.Text = "" And txtTasUnvan2.Text = "" And txtTasUnvan3.Text = "" Then
                Msg.Mesaj("Lütfen Taşıyıcı Ünvanı Giriniz ...", True)
                txtTasUnvan.Focus()
                Exit Sub
            End If
            If txtTasYetkili.Text = "" And txtTasYetkili2.Text = "" And txtTasYetkili3.Text = "" Then
                Msg.Mesaj("Lütfen Taşıyıcı Yetkilisini Giriniz ...", True)
                txtTasYetkili.Focus()
                Exit Sub
            End If
            If txtTasVergiKod.Text = "" Then
                Msg.Mesaj("Lütfen Taşıyıcı Vergi Kodunu Giriniz ...", True)
                txtTasVergiKod.Focus()
                Exit Sub
            End If
            If txtTasVergiHesNo.Text = "" Then
                Msg.Mesaj("Lütfen Taşıyıcı Vergi Hesap No Giriniz ...", True)
                txtTasVergiHesNo.Focus()
                Exit Sub
            End If
            If txtTasVergiDaireAdi.Text = "" Then
                Msg.Mesaj("Lütfen Vergi Dairesi Adını Giriniz ...", True)
                txtTasVergiDaireAdi.Focus()
                Exit Sub
            End If
            If txtTasTcNo.Text = "" Then
                Msg.Mesaj("Lütfen Taşıyıcı TC No Giriniz ...", True)
                txtTasTcNo.Focus()
                Exit Sub
            End If

            ' Only an OK answer continues; any other result ends the save without touching the
            ' database.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            If baglan.State = ConnectionState.Open Then baglan.Close()

            baglan.Open()
            Dim Command As New SqlClient.SqlCommand
            ' The key is captured before saving so the reload after commit uses the exact value
            ' that was written.
            Dim TasKod As String = txtTasKod.Text.Trim

            Dim Transact As SqlClient.SqlTransaction
            Transact = baglan.BeginTransaction
            Command.Connection = baglan
            Command.Transaction = Transact

            Try
                ' One parameter set serves both the existence check and the insert or update that
                ' follows, so every parameter is added before the first query runs.
                Command.Parameters.AddWithValue("@TASKOD", txtTasKod.Text.Trim)
                Command.Parameters.AddWithValue("@TASUNVAN", txtTasUnvan.Text.Trim)
                Command.Parameters.AddWithValue("@TASUNVAN2", txtTasUnvan2.Text.Trim)
                Command.Parameters.AddWithValue("@TASUNVAN3", txtTasUnvan3.Text.Trim)
                Command.Parameters.AddWithValue("@TASYETKILI", txtTasYetkili.Text.Trim)
                Command.Parameters.AddWithValue("@TASYETKILI2", txtTasYetkili2.Text.Trim)
                Command.Parameters.AddWithValue("@TASYETKILI3", txtTasYetkili3.Text.Trim)
                Command.Parameters.AddWithValue("@TASACK1", txtTasAcik1.Text.Trim)
                Command.Parameters.AddWithValue("@TASACK2", txtTasAcik2.Text.Trim)
                Command.Parameters.AddWithValue("@TASACK3", txtTasAcik3.Text.Trim)
                Command.Parameters.AddWithValue("@TASOZKOD1", txtTasOzKod.Text.Trim)
                Command.Parameters.AddWithValue("@TASOZKOD2", txtTasOzKod2.Text.Trim)
                Command.Parameters.AddWithValue("@TASOZKOD3", txtTasOzKod3.Text.Trim)
                Command.Parameters.AddWithValue("@TASVERDAIREKOD", txtTasVergiKod.Text.Trim)
                Command.Parameters.AddWithValue("@TASVERDAIREADI", txtTasVergiDaireAdi.Text.Trim)
                Command.Parameters.AddWithValue("@TASVERHESNO", txtTasVergiHesNo.Text.Trim)
                Command.Parameters.AddWithValue("@TASTCKIMLIKNO", txtTasTcNo.Text.Trim)
                ' The active state is stored as the combo index in text form; for example, index 0
                ' is written as "0".
                Command.Parameters.AddWithValue("@TASCALFLAG", CStr(cmbTasAktif.SelectedIndex))

                Command.CommandText = "SELECT COUNT(*) FROM " & MasterName & "..TASKART WHERE TASKOD=@TASKOD"
                ' The count runs inside the same transaction. Zero means insert; any other count
                ' means update by key.
                Dim sayac As Integer = Command.ExecuteScalar()

                If sayac = 0 Then
                    Command.CommandText = "INSERT INTO " & MasterName & "..TASKART(" & vbCrLf &
                                          "TASKOD, TASUNVAN, TASUNVAN2, TASUNVAN3, TASYETKILI, TASYETKILI2, TASYETKILI3, TASACK1, TASACK2, TASACK3, TASOZKOD1, TASOZKOD2, TASOZKOD3, " & vbCrLf &
                                          "TASVERDAIREKOD, TASVERDAIREADI, TASVERHESNO, TASTCKIMLIKNO, TASCALFLAG)" & vbCrLf &
                                          "      VALUES(@TASKOD,@TASUNVAN,@TASUNVAN2,@TASUNVAN3," & vbCrLf &
                                          "@TASYETKILI,@TASYETKILI2,@TASYETKILI3," & vbCrLf &
                                          "@TASACK1,@TASACK2,@TASACK3," & vbCrLf &
                                          "@TASOZKOD1,@TASOZKOD2,@TASOZKOD3," & vbCrLf &
                                          "@TASVERDAIREKOD,@TASVERDAIREADI,@TASVERHESNO," & vbCrLf &
                                          "@TASTCKIMLIKNO,@TASCALFLAG)"
                Else
                    ' TASKOD appears only in the WHERE clause, so an update never changes a card's
                    ' key.
                    Command.CommandText = "UPDATE " & MasterName & "..TASKART" & vbCrLf &
                                          "SET TASUNVAN=@TASUNVAN," & vbCrLf &
                                          "TASUNVAN2=@TASUNVAN2," & vbCrLf &
                                          "TASUNVAN3=@TASUNVAN3," & vbCrLf &
                                          "TASYETKILI=@TASYETKILI," & vbCrLf &
                                          "TASYETKILI2=@TASYETKILI2," & vbCrLf &
                                          "TASYETKILI3=@TASYETKILI3," & vbCrLf &
                                          " TASACK1=@TASACK1," & vbCrLf &
                                          "TASACK2=@TASACK2," & vbCrLf &
                                          "TASACK3=@TASACK3," & vbCrLf &
                                          " TASOZKOD1=@TASOZKOD1," & vbCrLf &
                                          "TASOZKOD2=@TASOZKOD2," & vbCrLf &
                                          "TASOZKOD3=@TASOZKOD3," & vbCrLf &
                                          "TASVERDAIREKOD=@TASVERDAIREKOD," & vbCrLf &
                                          "TASVERDAIREADI=@TASVERDAIREADI," & vbCrLf &
                                          "TASVERHESNO=@TASVERHESNO," & vbCrLf &
                                          "TASTCKIMLIKNO=@TASTCKIMLIKNO," & vbCrLf &
                                          "TASCALFLAG=@TASCALFLAG" & vbCrLf &
                                          "WHERE TASKOD=@TASKOD"
                End If
                Command.ExecuteNonQuery()
                Transact.Commit()
                Msg.Mesaj(Msg.Saved, False)

                If baglan.State = ConnectionState.Open Then baglan.Close()

                ' Tells the two handled buttons apart by comparing the clicked item's name with
                ' btnKaydetYeni's name.
                If e.Item.Name = btnKaydetYeni.Name Then
                    YeniTasiyici()
                Else
                    eskiTasiyici(TasKod.ToString.Trim)
                End If

                ' Both follow-up calls clear Bekle when they succeed; this line also covers a
                ' reload that finds no row.
                Bekle = False

            Catch ex As Exception
                Try
                    ' A rollback failure is swallowed so the original error message is still shown
                    ' below. The connection stays open until the next method closes it.
                    Transact.Rollback()
                Catch exrlbk As Exception
                End Try

                ' Diğer genel hatalar için kullanıcı dostu mesaj göster
                Msg.Mesaj(ex.Message, True)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With unsaved edits, closing proceeds only on OK from the prompt; otherwise the close is
    ''' cancelled. Without edits the form closes without asking.
    ''' </summary>
    Private Sub FrmTanimTasiyici_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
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
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all seventeen text boxes marks the card as edited. cmbTasAktif is not wired
    ''' here, so changing only the combo does not set Bekle.
    ''' </summary>
    Private Sub txtTasUnvan_TextChanged(sender As Object, e As EventArgs) _
        Handles txtTasKod.TextChanged, txtTasUnvan.TextChanged, txtTasUnvan2.TextChanged, txtTasUnvan3.TextChanged, txtTasYetkili.TextChanged,
            txtTasYetkili2.TextChanged, txtTasYetkili3.TextChanged, txtTasOzKod.TextChanged, txtTasOzKod2.TextChanged,
            txtTasOzKod3.TextChanged, txtTasVergiKod.TextChanged, txtTasVergiDaireAdi.TextChanged, txtTasVergiHesNo.TextChanged,
            txtTasTcNo.TextChanged, txtTasAcik1.TextChanged, txtTasAcik2.TextChanged, txtTasAcik3.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Starts a blank card, asking for confirmation first only when Bekle shows unsaved edits.
    ''' Errors are ignored without a message.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            YeniTasiyici()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnListe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            ' Opens the carrier list as a modal dialog. On OK, the first entry of its Result is
            ' loaded by its TasKod.
            Dim liste As New FrmListTasiyici(True)

            If liste.ShowDialog = DialogResult.OK Then
                eskiTasiyici(liste.Result.Item(0).TasKod)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the card whose code is in txtTasKod, after confirmation. The existence count guards
    ''' the delete: with no matching row, the method closes the connection and returns without a
    ''' message, leaving the form as it is. After a delete the form is cleared, which also resets
    ''' Bekle.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If baglan.State = ConnectionState.Open Then baglan.Close()

            baglan.Open()
            Dim Command As New SqlClient.SqlCommand
            Command.Connection = baglan

            If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then
                Command.Parameters.AddWithValue("@TASKOD", txtTasKod.Text.Trim)
                Command.CommandText = "SELECT COUNT(*) FROM " & MasterName & "..TASKART WITH(NOLOCK) WHERE TASKOD=@TASKOD"
                Dim sayi As Integer = Command.ExecuteScalar
                If sayi > 0 Then
                    Command.CommandText = "DELETE FROM " & MasterName & "..TASKART WHERE TASKOD=@TASKOD"
                    Command.ExecuteNonQuery()

                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    Msg.Mesaj(Msg.Deleted, False)
                    YeniTasiyici()
                Else
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    Exit Sub
                End If
            Else
                If baglan.State = ConnectionState.Open Then baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When focus leaves the code box, looks up that code. If a card exists, the user either opens
    ''' it or clears the form, and clearing also discards the typed code. An unknown code leaves the
    ''' form untouched so a new card can be entered under it.
    ''' </summary>
    Private Sub txtTasKod_Leave(sender As Object, e As EventArgs) Handles txtTasKod.Leave
        Try
            Dim tasKod As String = ""
            If baglan.State = ConnectionState.Open Then baglan.Close()

            baglan.Open()
            Dim Command As New SqlClient.SqlCommand
            Command.Connection = baglan
            Command.CommandText = "SELECT * FROM " & MasterName & "..TASKART WHERE TASKOD=@TASKOD"
            Command.Parameters.AddWithValue("@TASKOD", txtTasKod.Text.Trim)
            Dim rd As SqlClient.SqlDataReader = Command.ExecuteReader()
            If rd.Read Then
                tasKod = txtTasKod.Text.Trim
                If Msg.Sor("Kart Bulundu Açmak İster Misiniz ?", False) = DialogResult.OK Then
                    eskiTasiyici(tasKod)
                    rd.Close()
                Else
                    rd.Close()
                    YeniTasiyici()
                    Exit Sub
                End If
            Else
                rd.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimTasiyici_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
