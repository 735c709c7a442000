' Handles the service card form's saving, deleting, browsing and lookups against the company
' database's HIZMET table. The durum field holds the card mode: "Yeni Kart" for a new card and
' "Eski Kart" for a loaded one. Save, delete, navigation, record info and printing branch on that
' mode, and durum's change handler enables or disables the buttons and locks the code box. Bekle
' works as an unsaved-changes flag: editing a listed text box sets it, a successful save or delete
' clears it, and closing or switching records asks first while it is set. Each handler that
' queries the database first closes the shared Baglan connection if it is open and then reopens
' it, so a connection left open by an earlier step does not make Open fail.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex 'ObredexCommon kütüphanesinde bulunan Obredex namespace kullanmak için bunu yazıyoruz
Imports ObredexCommon.Islemler 'ObredexCommon kütüphanesinde bulunan Islemler namespace kullanmak için bunu yazıyoruz
Imports ObredexCommon.Obredex.Yetki 'ObredexCommon kütüphanesinde bulunan Yetki namespace kullanmak için bunu yazıyoruz

Partial Public Class FrmHizmetKarti
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shared by Save and Save-and-New, and e.Item.Name later decides whether a blank card follows.
    ''' The steps run in order: a permission check that depends on the mode, the required fields,
    ''' the user's confirmation, a duplicate-code check for new cards, a check of the accounting
    ''' account, and then the write inside a transaction.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try

            ' A new card needs the YeniKart right, while any other mode needs the Duzenleme right.
            If durum.Text = "Yeni Kart" Then

                'Yen i kart acma yetkisi var mi ?
                If Not Yetki.Hizmet(Obredex.Yetki.Hizmet.YeniKart, True) Then
                    Exit Sub
                End If

            Else

                'Eski Kart  duzentleme yetkisi var mi ?
                If Not Yetki.Hizmet(Obredex.Yetki.Hizmet.Duzenleme, True) Then
                    Exit Sub
                End If

            End If

            'Hizmet Kodu kontrolu
            If Me.txthizkod.Text.Trim = "" Then
                ' The code and the name are the only required fields. Because of Trim, input that
                ' is only whitespace counts as empty, and focus moves to the offending box before
                ' the message appears.
                txthizkod.Focus()
                Msg.Mesaj("Lütfen Hizmet Kodu Belirtiniz ...", True)
                Exit Sub
            End If

            If txthizadi.Text.Trim = "" Then
                txthizadi.Focus()
                Msg.Mesaj("Lütfen Hizmet Adı Giriniz ...", True)
                Exit Sub
            End If

            ' Any answer other than OK to the save prompt cancels the save before the database is
            ' touched.
            If Msg.Sor(Msg.AskSave) = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim  Cmd As New SqlCommand

            Cmd.Connection = Baglan

            ' Only new cards are checked for an existing code. A loaded card's code box is
            ' read-only, so its code already has a row, and the delete-then-insert below replaces
            ' that row. When a duplicate is found, the reader and the connection are closed before
            ' the message.
            If durum.Text = "Yeni Kart" Then

                Cmd.CommandText = "select  top 1 * from " & SirketName & "..HIZMET WHERE HIZKOD=@HIZKOD"
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@HIZKOD", txthizkod.Text.Trim)
                Dim Oku As SqlDataReader = Cmd.ExecuteReader
                If Oku.Read Then
                    Oku.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Hizmet Kodu Daha Önce Tanımlanmış ...", True)
                    Exit Sub
                End If
                Oku.Close()

            End If

            ' Only the main account code in txtmuhkod is validated, and only when it is filled in;
            ' the cost and reflection account codes are saved without this check. The code must
            ' exist in MUHHESAP and must have no sub-level.
            If txtmuhkod.Text.Trim <> "" Then

                Cmd.CommandText = "select TOP 1 MUHKOD from " & SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD=@MUHKOD"
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@MUHKOD", txtmuhkod.Text.ToString.Trim)
                Dim Oku As SqlDataReader = Cmd.ExecuteReader
                If Oku.Read Then
                    Oku.Close()

                    ' Reuses the @MUHKOD parameter, which is still bound. LIKE @MUHKOD+' %'
                    ' matches codes that start with this code followed by a space. For 120 it
                    ' matches '120 01' but not '1201', so a hit means a sub-level exists and the
                    ' save is refused.
                    Cmd.CommandText = "select TOP 1 MUHKOD from " & SirketName & "..MUHHESAP WITH(NOLOCK) WHERE MUHKOD LIKE @MUHKOD+' %'"
                    Oku = Cmd.ExecuteReader
                    If Oku.Read Then
                        Oku.Close()
                        Msg.Mesaj(txtmuhkod.Text.ToString.Trim & " Nolu Muhasebe Hesabının Alt Seviyesi Mevcut ...", True)
                        txtmuhkod.Focus()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                    Oku.Close()
                Else
                    Oku.Close()
                    Msg.Mesaj(txtmuhkod.Text.ToString.Trim & " Nolu Muhasebe Hesabı Tabloda Bulunamadı...", True)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    txtmuhkod.Focus()
                    Exit Sub
                End If

            End If

            ' This local variable shadows System.Convert inside the method. Its DecimalToSting
            ' supplies the parameter values for the numeric editors' EditValue: multiplier, unit
            ' price, amount and the five discount rates.
            Dim Convert As New Obredex.Convert

            ' The transaction starts only after all the read checks, so those checks run outside
            ' it. The delete and the insert commit or roll back together. The log call sits
            ' between them and Commit, so an exception thrown by the log call rolls both back as
            ' well.
            Dim tran As SqlTransaction = Baglan.BeginTransaction
            Cmd.Transaction = tran

            Try

                ' The parameters are bound once and used by both the delete, which reads only
                ' @HIZKOD, and the insert. The text fields are trimmed, but the currency code and
                ' the currency type are sent exactly as they appear.
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@HIZKOD", txthizkod.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZADI", txthizadi.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZGRUPKOD", txtgrup.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZBIRIM", txtbirim.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZOZKOD1", txtozkod1.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZOZKOD2", txtozkod2.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZOZKOD3", txtozkod3.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZOZKOD4", txtozkod4.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZOZKOD5", txtozkod5.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZACIK1", txtaciklama1.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZACIK2", txtaciklama2.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZACIK3", txtaciklama3.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZACIK4", txtaciklama4.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZACIK5", txtaciklama5.Text.ToString.Trim)
                Cmd.Parameters.AddWithValue("@HIZBARKOD", txtbarkod.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZMUHKOD", txtmuhkod.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZMALMUHKOD", txtmaliyetmuhkod.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZYANMUHKOD", txtyansitmamuhkod.Text.Trim)
                Cmd.Parameters.AddWithValue("@HIZKATSAYI", Convert.DecimalToSting(txtKatsayi.EditValue))
                Cmd.Parameters.AddWithValue("@HIZBRMFIYAT", Convert.DecimalToSting(txtFiyat.EditValue))
                Cmd.Parameters.AddWithValue("@HIZFIYTUTAR", Convert.DecimalToSting(txtTutar.EditValue))
                Cmd.Parameters.AddWithValue("@HIZFIYDOVKOD", txtDovKod.Text)
                Cmd.Parameters.AddWithValue("@HIZFIYDOVTUR", txtDovTur.Text)
                Cmd.Parameters.AddWithValue("@HIZGENISK1", Convert.DecimalToSting(txtIskYuz1.EditValue))
                Cmd.Parameters.AddWithValue("@HIZGENISK2", Convert.DecimalToSting(txtIskYuz2.EditValue))
                Cmd.Parameters.AddWithValue("@HIZGENISK3", Convert.DecimalToSting(txtIskYuz3.EditValue))
                Cmd.Parameters.AddWithValue("@HIZGENISK4", Convert.DecimalToSting(txtIskYuz4.EditValue))
                Cmd.Parameters.AddWithValue("@HIZGENISK5", Convert.DecimalToSting(txtIskYuz5.EditValue))

                ' An existing card is updated by deleting its row and inserting a fresh one. As a
                ' result, any HIZMET column not listed in the insert goes back to its default on
                ' every save.
                If durum.Text = "Eski Kart" Then
                    Cmd.CommandText = "delete from " & SirketName & "..HIZMET WHERE HIZKOD=@HIZKOD"
                    Cmd.ExecuteNonQuery()
                End If

                Cmd.CommandText = "INSERT INTO " & SirketName & "..HIZMET(HIZKOD, HIZADI, HIZGRUPKOD, 
HIZBIRIM,HIZOZKOD1, HIZOZKOD2, HIZOZKOD3, HIZOZKOD4, HIZOZKOD5, HIZACIK1, HIZACIK2, HIZACIK3, HIZACIK4, HIZACIK5, 
HIZBARKOD, HIZMUHKOD, HIZMALMUHKOD, HIZYANMUHKOD,HIZKATSAYI,HIZBRMFIYAT,HIZFIYTUTAR,HIZFIYDOVKOD,
HIZFIYDOVTUR,HIZGENISK1,HIZGENISK2,HIZGENISK3,HIZGENISK4,HIZGENISK5)
VALUES(@HIZKOD,@HIZADI,@HIZGRUPKOD,@HIZBIRIM
,@HIZOZKOD1,@HIZOZKOD2,@HIZOZKOD3,@HIZOZKOD4,@HIZOZKOD5
,@HIZACIK1,@HIZACIK2,@HIZACIK3,@HIZACIK4,@HIZACIK5,
@HIZBARKOD,@HIZMUHKOD,
@HIZMALMUHKOD,@HIZYANMUHKOD,@HIZKATSAYI,
@HIZBRMFIYAT,@HIZFIYTUTAR,@HIZFIYDOVKOD,
@HIZFIYDOVTUR,@HIZGENISK1,@HIZGENISK2,
@HIZGENISK3,@HIZGENISK4,
@HIZGENISK5)"
                Cmd.ExecuteNonQuery()

                ' Şirket Loglarına kaydı geçer
                Genel.SetSirketLog(Obredex.Enums.Moduller.Hizmet, KulKod, 0, Me.txthizkod.Text.Trim, Enums.Eta.SirlogKytTipi.Kart, Enums.Eta.SirlogKonu.Girildi)

                ' The connection is closed right after the commit, before the confirmation message
                ' is shown.
                tran.Commit()

                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Msg.Mesaj(Msg.Saved)
                ' Switching the mode to Eski Kart triggers durum's change handler. That handler
                ' locks the code box and enables navigation, delete, record info and print for the
                ' card just saved.
                durum.Text = "Eski Kart"

                'eğer kaydet ve yeni düğmesine tıklarsa yeni kart açar 
                If e.Item.Name = btnKaydetYeni.Name Then
                    ' Save-and-New hands over to yeni() only after a successful commit, so a
                    ' failed save keeps the user's input on screen.
                    yeni()
                End If

                ' Bekle is cleared last, after yeni(), so any TextChanged raised while yeni() runs
                ' does not leave the form marked as unsaved. If an exception occurs above this
                ' line, the flag stays set.
                Bekle = False


            Catch ex As Exception
                ' The rollback is wrapped in its own Try, so a failure during rollback does not
                ' replace the original exception that Msg.Hata shows.
                Try
                    tran.Rollback()
                Catch
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            ' Closing the connection also closes a reader left open by a failed check.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the user confirms the unit list, the first row of its Result fills the unit box.
    ''' Exceptions here are swallowed without any message.
    ''' </summary>
    Private Sub txtbirim_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbirim.ButtonClick
        Try

            Dim frm As New FrmListStkBirim

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtbirim.Text = frm.Result(0).BrmKod
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' While there are unsaved edits, closing needs confirmation, and any answer other than OK
    ''' cancels the close. With no unsaved edits the form closes without asking.
    ''' </summary>
    Private Sub frm_hizmet_kart_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            If Bekle Then

                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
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
    ''' Opens the service list only for users with the List right. After a pick, unsaved edits must
    ''' be confirmed before the chosen code is passed to eski_hizmet. Exceptions are swallowed.
    ''' </summary>
    Private Sub btnList_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnList.ItemClick
        Try

            If Yetki.Hizmet(Obredex.Yetki.Hizmet.List, True) Then

            Else
                Exit Sub
            End If

            Dim frm As New FrmListHizmet(True)

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                If Bekle Then
                    If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If


                eski_hizmet(frm.Result(0).HizKod.ToString)

            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Only loaded cards can be deleted, and only with the Silme right plus a confirmation. In
    ''' new-card mode the button does nothing.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try

            If Me.durum.Text = "Eski Kart" Then

                'Kart silme  yetkisi var mi ?
                If Not Yetki.Hizmet(Obredex.Yetki.Hizmet.Silme, True) Then
                    Exit Sub
                End If

                If Msg.Sor(Msg.AskDelete, True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If

            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan

            Dim tran As SqlTransaction = Baglan.BeginTransaction
            Cmd.Transaction = tran

            Try


                ' Deletes by the trimmed code in the box. If no row has that code, nothing is
                ' deleted, and the success message and yeni() still follow.
                Cmd.CommandText = "DELETE FROM " & SirketName & "..HIZMET WHERE HIZKOD=@HIZKOD"
                Cmd.Parameters.AddWithValue("@HIZKOD", Me.txthizkod.Text.Trim)
                Cmd.ExecuteNonQuery()

                tran.Commit()

                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Msg.Mesaj(Msg.Deleted)
                Bekle = False

                yeni()

            Catch ex As Exception
                Try
                    tran.Rollback()
                Catch
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves first, previous, next and last, and the clicked item's Name picks the
    ''' query. It works only on a loaded card, because previous and next are measured from the code
    ''' currently in the box.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOnceki.ItemClick, btnSonraki.ItemClick, btnIlk.ItemClick, btnSon.ItemClick
        Try

            If Me.durum.Text.Trim = "Eski Kart" Then

                If Bekle Then

                    If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş ..." & vbCrLf & "Yinede Devam Etmek İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If

                End If

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim Cmd As New SqlCommand
                Cmd.Connection = Baglan
                ' @HIZKOD is bound for all four queries, though first and last ignore it. When
                ' HIZKOD holds text, the order is alphabetical. For codes 'H10', 'H2' and 'H9',
                ' next from 'H2' gives 'H9', and next from 'H10' gives 'H2'.
                Cmd.Parameters.AddWithValue("@HIZKOD", txthizkod.Text.ToString.Trim)

                If e.Item.Name = btnSonraki.Name Then
                    Cmd.CommandText = "select TOP 1 HIZKOD from " & SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD>@HIZKOD ORDER BY HIZKOD ASC"
                ElseIf e.Item.Name = btnOnceki.Name Then
                    Cmd.CommandText = "select TOP 1 HIZKOD from " & SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD<@HIZKOD ORDER BY HIZKOD DESC"
                ElseIf e.Item.Name = btnIlk.Name Then
                    Cmd.CommandText = "select TOP 1 HIZKOD from " & SirketName & "..HIZMET WITH(NOLOCK) ORDER BY HIZKOD ASC"
                ElseIf e.Item.Name = btnSon.Name Then
                    Cmd.CommandText = "select TOP 1 HIZKOD from " & SirketName & "..HIZMET WITH(NOLOCK) ORDER BY HIZKOD DESC"
                End If

                Dim Oku As SqlDataReader = Cmd.ExecuteReader
                ' No row means the current card is already at that end, or the table is empty. The
                ' reader and connection are closed before either the message or the call to
                ' eski_hizmet.
                If Oku.Read Then

                    Dim result As String = Oku.Item("HIZKOD").ToString.Trim
                    Oku.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    eski_hizmet(result)

                Else
                    Oku.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Kayıt Bulunamadı ...", True)
                End If

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmHizmetKarti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Repeats the colouring from durum's change handler for whatever mode the form opens
            ' in.
            If Me.durum.Text.Trim = "Eski Kart" Then
                Me.durum.ForeColor = Color.White
                Me.durum.BackColor = Color.Red
            Else
                Me.durum.ForeColor = Color.Black
                Me.durum.BackColor = Color.Transparent
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan

            ' Two Titles lookups on the same command fill two sets of five captions from Saha1 to
            ' Saha5, Detay first and then Temel. The connection is left open afterwards, and the
            ' next handler closes it before reopening.
            Dim StkTitleGet As Obredex.Data.Eta.Titles.IResult = New Obredex.Data.Eta.Titles(Cmd, Enums.Moduller.Hizmet).Islem(Obredex.Data.Eta.Titles.Type.Detay)
            LabelControl10.Text = StkTitleGet.Saha1.ToString
            LabelControl11.Text = StkTitleGet.Saha2.ToString
            LabelControl12.Text = StkTitleGet.Saha3.ToString
            LabelControl13.Text = StkTitleGet.Saha4.ToString
            LabelControl14.Text = StkTitleGet.Saha5.ToString

            StkTitleGet = New Obredex.Data.Eta.Titles(Cmd, Enums.Moduller.Hizmet).Islem(Obredex.Data.Eta.Titles.Type.Temel)
            LabelControl8.Text = StkTitleGet.Saha1.ToString
            LabelControl7.Text = StkTitleGet.Saha2.ToString
            LabelControl6.Text = StkTitleGet.Saha3.ToString
            LabelControl5.Text = StkTitleGet.Saha4.ToString
            LabelControl9.Text = StkTitleGet.Saha5.ToString


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txthizkod_Leave(sender As Object, e As EventArgs) Handles txthizkod.Leave
        Try

            ' The existence check runs only in new-card mode and only when a code has been typed.
            ' A loaded card's code is read-only anyway.
            If txthizkod.Text.Trim = "" Then Exit Sub
            If Me.durum.Text.Trim = "Eski Kart" Then Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Cmd As New SqlCommand
            ' A timeout of 0 lets the lookup wait without any time limit.
            Cmd.CommandTimeout = 0
            Cmd.Connection = Baglan

            Cmd.CommandText = "SELECT TOP 1 HIZKOD FROM " & SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD=@HIZKOD"
            Cmd.Parameters.AddWithValue("@HIZKOD", Me.txthizkod.Text.Trim)
            Dim Oku As SqlDataReader = Cmd.ExecuteReader
            ' If the typed code already exists, the user is offered the existing card instead of
            ' starting a duplicate. Declining puts focus back in the code box so the code can be
            ' changed.
            If Oku.Read Then

                Dim HizKod As String = Oku.Item("HIZKOD").ToString.Trim
                If Msg.Sor("Hizmet Kartı Bulundu Açmak İster Misiniz ...", ) = Windows.Forms.DialogResult.OK Then
                    eski_hizmet(HizKod)

                Else
                    txthizkod.Focus()
                    Exit Sub
                End If
                Oku.Close()
                Baglan.Close()
            Else
                Oku.Close()
                Baglan.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Every listed text box marks the card as changed, including changes made by code, such as the
    ''' pickers writing into the unit and account boxes. Edits to the multiplier, price, amount,
    ''' currency and discount editors are not listed, so they do not set Bekle.
    ''' </summary>
    Private Sub txthizadi_TextChanged(sender As Object, e As EventArgs) Handles txthizkod.TextChanged, txthizadi.TextChanged, txtmuhkod.TextChanged, txtyansitmamuhkod.TextChanged, txtmaliyetmuhkod.TextChanged, txtbirim.TextChanged, txtgrup.TextChanged, txtbarkod.TextChanged, txtaciklama5.TextChanged, txtaciklama4.TextChanged, txtaciklama3.TextChanged, txtaciklama2.TextChanged, txtaciklama1.TextChanged, txtozkod5.TextChanged, txtozkod4.TextChanged, txtozkod3.TextChanged, txtozkod2.TextChanged, txtozkod1.TextChanged
        Try

            Bekle = True

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKayitBilgi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKayitBilgi.ItemClick
        Try

            ' Record info is available only for loaded cards. It is keyed by the Hizmet module and
            ' the trimmed code.
            If Me.durum.Text = "Eski Kart" Then

                Dim frm As New FrmKayitBilgi(Enums.Moduller.Hizmet, 0, Me.txthizkod.Text.Trim)
                frm.ShowDialog()

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Loaded cards lock the code box, because saving replaces the row by that code, and enable
    ''' delete, navigation, record info and print. Any other mode text unlocks the code box and
    ''' disables those buttons.
    ''' </summary>
    Private Sub durum_EditValueChanged(sender As Object, e As EventArgs) Handles durum.EditValueChanged
        Try
            If Me.durum.Text.Trim = "Eski Kart" Then

                Me.durum.ForeColor = Color.White
                Me.durum.BackColor = Color.Red

                txthizkod.ReadOnly = True

                btnSil.Enabled = True
                btnOnceki.Enabled = True
                btnSonraki.Enabled = True
                btnIlk.Enabled = True
                btnSon.Enabled = True
                btnKayitBilgi.Enabled = True
                btnYazdir.Enabled = True

            Else

                Me.durum.ForeColor = Color.Black
                Me.durum.BackColor = Color.Transparent

                txthizkod.ReadOnly = False

                btnSil.Enabled = False
                btnOnceki.Enabled = False
                btnSonraki.Enabled = False
                btnIlk.Enabled = False
                btnSon.Enabled = False
                btnKayitBilgi.Enabled = False
                btnYazdir.Enabled = False

            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtmuhkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtmuhkod.ButtonClick, txtmaliyetmuhkod.ButtonClick, txtyansitmamuhkod.ButtonClick
        Try

            ' One picker serves all three account boxes. The sender identifies which box receives
            ' the chosen HesKod.
            Dim frm As New ObredexMuhasebeForms.FrmListMuhasebe(True)

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = frm.Result(0).HesKod
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmHizmetKarti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try

            ' Focus is set in Shown rather than Load, once the form is visible and its controls
            ' can take focus.
            txthizkod.Focus()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txthizkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txthizkod.ButtonClick
        Try
            'Liste acma yetkisi var mi ?
            If Not Yetki.Hizmet(Obredex.Yetki.Hizmet.List, True) Then
                Exit Sub
            End If

            ' Button 0 opens the service list the same way btnList does. Button 1 fills in the
            ' code of the most recently entered service card, but only when the box is empty.
            If e.Button.Index = 0 Then

                Dim frm As New FrmListHizmet(True)

                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    If Bekle Then
                        If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                        Else
                            Exit Sub
                        End If
                    End If


                    eski_hizmet(frm.Result(0).HizKod.ToString)

                End If

            ElseIf e.Button.Index = 1 Then 'Son kayıt secilir

                If Me.txthizkod.Text.Trim = "" Then

                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()

                    Dim Cmd As New SqlCommand
                    Cmd.Connection = Baglan

                    ' Filters SIRKETLOG by the Hizmet module, the Girildi topic and the Kart
                    ' record type, the same values the save passes to Genel.SetSirketLog. It then
                    ' takes the newest entry by SIRLOGILKTAR.
                    Cmd.CommandText = "SELECT TOP 1 SIRLOGKYTKODU FROM " & SirketName & "..SIRKETLOG  WHERE SIRLOGMODUL='" & Enums.Moduller.Hizmet & "' AND SIRLOGKONU='" & Enums.Eta.SirlogKonu.Girildi & "' AND SIRLOGKYTTIPI='" & Enums.Eta.SirlogKytTipi.Kart & "' ORDER BY SIRLOGILKTAR DESC"

                    Dim Oku As SqlDataReader = Cmd.ExecuteReader
                    If Oku.Read Then

                        Dim StkKod As String = Oku.Item("SIRLOGKYTKODU").ToString
                        Oku.Close()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        ' Setting Text triggers TextChanged, which sets Bekle. The form stays in
                        ' its current mode, and when focus leaves the box, the Leave handler
                        ' offers to open the existing card.
                        Me.txthizkod.Text = StkKod

                    Else

                        Oku.Close()
                        txthizkod.Focus()
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    End If

                End If

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try

            ' Printing needs the Yazdir right. The design-type list then opens for the service
            ' card module, using the trimmed service name.
            If Yetki.Hizmet(Obredex.Yetki.Hizmet.Yazdir, True) Then
            Else
                Exit Sub
            End If

            Dim frm As New FrmListDizaynTip(Obredex.Enums.Design.Moduller.HizmetKarti, Me.txthizadi.Text.Trim, "", "")
            frm.ShowDialog()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
