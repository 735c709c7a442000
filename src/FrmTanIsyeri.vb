' Loads, edits, saves and deletes one row of the ISYKART table in the database named by
' SirketName, keyed by the trimmed ISYKOD code. yenisube clears the editors and marks the card
' "Yeni Kart", while eski fills them from the database and marks it "Eski Kart" when a row is
' found; that txtDurum text later decides whether saving runs an INSERT or an UPDATE, and whether
' deleting is enabled. The Bekle flag records unsaved edits: editor TextChanged events raise it,
' the two loaders lower it, and the New, List and closing paths ask for confirmation while it is
' raised. All database work shares the Baglan connection, which each operation closes if still
' open and then reopens before use.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System
Imports DevExpress.XtraBars
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexResources.Languages

Public Class FrmTanIsyeri
    ''' <summary>
    ''' Shared by every database method of the form; each operation closes it if an earlier one left
    ''' it open, reopens it, and FormClosed closes it at the end.
    ''' </summary>
    Public Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Messages(ApplicationName)
    ''' <summary>
    ''' Unsaved-changes flag. It is lowered as the last step of yenisube and eski, because filling
    ''' or clearing the editors raises their TextChanged events, which set it to True.
    ''' </summary>
    Dim Bekle As Boolean = False
    Private con As New ObredexCommon.Obredex.Convert
    Private formdialog As Boolean = False

    ''' <summary>
    ''' Clears the editors for a new card and unlocks the code field. It preloads the level with
    ''' KulSevNo so the level check in the save handler passes for the current user, and it sets the
    ''' card state so the next save inserts.
    ''' </summary>
    Sub yenisube()
        Try

            txtIsyeriAcik1.Text = ""
            txtIsyeriAcik2.Text = ""
            txtIsyeriAcik3.Text = ""
            txtIsyeriAcik4.Text = ""
            txtIsyeriAcik5.Text = ""
            txtIsyeriFaaliyetTur.Text = ""
            txtIsyeriHukukiYapisi.Text = ""
            txtIsyeriKodu.Text = ""
            txtIsyeriMukellefSekli.Text = ""
            txtIsyeriOzelKod1.Text = ""
            txtIsyeriOzelKod2.Text = ""
            txtIsyeriOzelKod3.Text = ""
            txtIsyeriOzelKod4.Text = ""
            txtIsyeriOzelKod5.Text = ""
            txtIsyeriSeviyeNo.Text = ""
            txtIsyeriSicilNo.Text = ""
            txtIsyeriSirketTur.Text = ""
            txtIsyeriUnvani.Text = ""
            txtIsyeriUnvani2.Text = ""
            txtIsyeriUnvani3.Text = ""
            txtIsyeriVergiDairesiAdi.Text = ""
            txtIsyeriVergiDairesiKodu.Text = ""
            txtIsyeriVergiHesapNo.Text = ""
            txtIsyeriYetkili.Text = ""
            txtIsyeriYetkili2.Text = ""
            txtIsyeriYetkili3.Text = ""
            txtIsyeriIl.Text = ""
            txtIsyeriKodu.ReadOnly = False
            txtIsyeriKodu.Focus()
            txtIsyeriSeviyeNo.Text = CStr(KulSevNo)
            ' Setting this text fires txtDurum_TextChanged, which disables btnSil and colors the
            ' field black on white.
            txtDurum.Text = "Yeni Kart"
            ' Must stay after the clearing lines, whose TextChanged events have just set Bekle to
            ' True.
            Bekle = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row whose ISYKOD equals the trimmed argument into the editors, locks the code
    ''' field and marks the card "Eski Kart" so a later save updates. When no row matches, only the
    ''' code text is replaced; the other editors and txtDurum keep what they held, so the next
    ''' save's INSERT or UPDATE choice is unchanged. The connection stays open on return.
    ''' </summary>
    Public Sub eski(ByVal isyerikod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim kmt As New SqlCommand
            kmt.Connection = Baglan
            ' NOLOCK reads without waiting on shared locks and can see uncommitted rows; TOP 1
            ' takes a single match even if the code occurs more than once.
            kmt.CommandText = "select TOP 1 * from " & SirketName & "..ISYKART WITH(NOLOCK) where ISYKOD=@ISYKOD"
            kmt.Parameters.AddWithValue("@ISYKOD", isyerikod.ToString.Trim)

            Dim dr As SqlDataReader = kmt.ExecuteReader
            If dr.Read Then
                txtIsyeriKodu.Text = dr("ISYKOD").ToString.Trim
                txtIsyeriUnvani.Text = dr("ISYUNVAN").ToString.Trim
                txtIsyeriUnvani2.Text = dr("ISYUNVAN2").ToString.Trim
                txtIsyeriUnvani3.Text = dr("ISYUNVAN3").ToString.Trim
                txtIsyeriSicilNo.Text = dr("ISYSICILNO").ToString.Trim
                txtIsyeriYetkili.Text = dr("ISYYETKILI").ToString.Trim
                txtIsyeriYetkili2.Text = dr("ISYYETKILI2").ToString.Trim
                txtIsyeriYetkili3.Text = dr("ISYYETKILI3").ToString.Trim
                txtIsyeriIl.Text = dr("ISYILILCE").ToString.Trim
                txtIsyeriSirketTur.Text = dr("ISYSIRKETTURU").ToString.Trim
                txtIsyeriFaaliyetTur.Text = dr("ISYFAALTURU").ToString.Trim
                txtIsyeriMukellefSekli.Text = dr("ISYMUKELSEKLI").ToString.Trim
                txtIsyeriHukukiYapisi.Text = dr("ISYHUKUKIYAP").ToString.Trim
                txtIsyeriVergiDairesiKodu.Text = dr("ISYVERDAIREKODU").ToString.Trim
                txtIsyeriVergiDairesiAdi.Text = dr("ISYVERDAIREADI").ToString.Trim
                txtIsyeriVergiHesapNo.Text = dr("ISYVERGIHESAPNO").ToString.Trim
                txtIsyeriOzelKod1.Text = dr("ISYOZKOD1").ToString.Trim
                txtIsyeriOzelKod2.Text = dr("ISYOZKOD2").ToString.Trim
                txtIsyeriOzelKod3.Text = dr("ISYOZKOD3").ToString.Trim
                txtIsyeriOzelKod4.Text = dr("ISYOZKOD4").ToString.Trim
                txtIsyeriOzelKod5.Text = dr("ISYOZKOD5").ToString.Trim
                txtIsyeriAcik1.Text = dr("ISYACIK1").ToString.Trim
                txtIsyeriAcik2.Text = dr("ISYACIK2").ToString.Trim
                txtIsyeriAcik3.Text = dr("ISYACIK3").ToString.Trim
                txtIsyeriAcik4.Text = dr("ISYACIK4").ToString.Trim
                txtIsyeriAcik5.Text = dr("ISYACIK5").ToString.Trim
                txtIsyeriSeviyeNo.Text = dr("ISYSEVNO").ToString.Trim
                txtDurum.Text = "Eski Kart"
                txtIsyeriKodu.ReadOnly = True
                dr.Close()
            Else
                dr.Close()
                txtIsyeriKodu.Text = isyerikod.ToString.Trim
            End If
            ' Runs after the editors are filled, clearing the flag their TextChanged events
            ' raised.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSubeKapat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSubeKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks before discarding unsaved edits; any answer other than OK leaves the form untouched.
    ''' </summary>
    Private Sub btnYeni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try

            Try
                If Bekle = True Then
                    If Msg.Sor(Msg.AskNew, True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If
                yenisube()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both save buttons. It checks the level, then the required fields in order, stopping
    ''' at the first missing one with a message and focus on it. After confirmation it runs one
    ''' INSERT or UPDATE inside a transaction, then either clears the form for btnKaydetYeni or
    ''' reloads the saved row.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            ' An empty level counts as 0. With KulSevNo 3, a level of "1" or "" gives 1 or 0, both
            ' below 3, so the save is refused; "5" passes. Non-numeric text makes CInt throw, and
            ' the outer Catch reports it.
            If CInt(If(txtIsyeriSeviyeNo.Text.Trim = "", "0", txtIsyeriSeviyeNo.Text.Trim)) < KulSevNo Then
                Msg.Mesaj(Msg.Seviye, True)
                Exit Sub
            End If

            ' Empty text and text of spaces are both rejected. The code is trimmed before it is
            ' written.
            If txtIsyeriKodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri Kodu Giriniz ...", True)
                txtIsyeriKodu.Focus()
                Exit Sub
            End If
            If txtIsyeriUnvani.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri Ünvanını Giriniz ...", True)
                txtIsyeriUnvani.Focus()
                Exit Sub
            End If

            If txtIsyeriUnvani2.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri Ünvanı 2 Giriniz ...", True)
                txtIsyeriUnvani2.Focus()
                Exit Sub
            End If

            If txtIsyeriSicilNo.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri Sicil No Giriniz ...", True)
                txtIsyeriSicilNo.Focus()
                Exit Sub
            End If

            ' At least one of the three Yetkili fields must be filled; only all three blank is
            ' rejected, with focus on the first.
            If txtIsyeriYetkili.Text.Trim = "" And txtIsyeriYetkili2.Text.Trim = "" And txtIsyeriYetkili3.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri İçin Yetkili Giriniz ...", True)
                txtIsyeriYetkili.Focus()
                Exit Sub
            End If

            If txtIsyeriVergiDairesiKodu.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri Vergi Dairesi Kodunu Giriniz ...", True)
                txtIsyeriVergiDairesiKodu.Focus()
                Exit Sub
            End If

            If txtIsyeriVergiDairesiAdi.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İş Yeri Vergi Dairesinin Adını Giriniz ...", True)
                txtIsyeriVergiDairesiAdi.Focus()
                Exit Sub
            End If

            Try
                ' Declining the confirmation ends the handler with nothing written and the
                ' connection untouched.
                If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim kmt As New SqlCommand
                    kmt.Connection = Baglan
                    ' Trimmed once and reused as the key parameter and as the row to reload after
                    ' commit.
                    Dim kod As String = txtIsyeriKodu.Text.Trim
                    ' The command is bound to this transaction because a SqlCommand on a
                    ' connection with a pending local transaction must carry it, or execution
                    ' fails.
                    Dim strans As SqlTransaction = Baglan.BeginTransaction
                    kmt.Transaction = strans
                    Try

                        ' Only the exact text "Yeni Kart" selects INSERT; any other txtDurum text,
                        ' including "Eski Kart", selects an UPDATE keyed by ISYKOD, which affects
                        ' no row if that code is not stored.
                        If txtDurum.Text = "Yeni Kart" Then
                            kmt.CommandText = "INSERT INTO " & SirketName & "..ISYKART(ISYKOD, ISYUNVAN,
ISYUNVAN2, ISYUNVAN3, ISYSICILNO, ISYYETKILI, ISYYETKILI2, ISYYETKILI3, ISYILILCE, ISYSIRKETTURU, ISYFAALTURU, ISYMUKELSEKLI, ISYHUKUKIYAP,
ISYVERDAIREKODU, ISYVERDAIREADI, ISYVERGIHESAPNO, ISYOZKOD1, ISYOZKOD2, ISYOZKOD3, ISYOZKOD4, ISYOZKOD5, ISYACIK1,
ISYACIK2, ISYACIK3, ISYACIK4, ISYACIK5, ISYSEVNO) 
VALUES(@ISYKOD,
@ISYUNVAN,
@ISYUNVAN2,
@ISYUNVAN3,
@ISYSICILNO,
@ISYYETKILI,
@ISYYETKILI2,
@ISYYETKILI3,
@ISYILILCE,
@ISYSIRKETTURU,
@ISYFAALTURU,
@ISYMUKELSEKLI,
@ISYHUKUKIYAP,
@ISYVERDAIREKODU,
@ISYVERDAIREADI,
@ISYVERGIHESAPNO,
@ISYOZKOD1,
@ISYOZKOD2,
@ISYOZKOD3,
@ISYOZKOD4,
@ISYOZKOD5,
@ISYACIK1,
@ISYACIK2,
@ISYACIK3,
@ISYACIK4,
@ISYACIK5,
@ISYSEVNO)"

                        Else

                            ' Locks the code during an update, since it is the WHERE key and is
                            ' not among the SET columns.
                            txtIsyeriKodu.ReadOnly = True

                            kmt.CommandText = "UPDATE " & SirketName & "..ISYKART
SET ISYUNVAN=@ISYUNVAN,
ISYUNVAN2=@ISYUNVAN2,
ISYUNVAN3=@ISYUNVAN3,
ISYSICILNO=@ISYSICILNO,
ISYYETKILI=@ISYYETKILI,
ISYYETKILI2=@ISYYETKILI2,
ISYYETKILI3=@ISYYETKILI3,
ISYILILCE=@ISYILILCE,
ISYSIRKETTURU=@ISYSIRKETTURU,
ISYFAALTURU=@ISYFAALTURU,
ISYMUKELSEKLI=@ISYMUKELSEKLI,
ISYHUKUKIYAP=@ISYHUKUKIYAP,
ISYVERDAIREKODU=@ISYVERDAIREKODU,
ISYVERDAIREADI=@ISYVERDAIREADI,
ISYVERGIHESAPNO=@ISYVERGIHESAPNO,
ISYOZKOD1=@ISYOZKOD1,
ISYOZKOD2=@ISYOZKOD2,
ISYOZKOD3=@ISYOZKOD3,
ISYOZKOD4=@ISYOZKOD4,
ISYOZKOD5=@ISYOZKOD5,
ISYACIK1=@ISYACIK1,
ISYACIK2=@ISYACIK2,
ISYACIK3=@ISYACIK3,
ISYACIK4=@ISYACIK4,
ISYACIK5=@ISYACIK5,
ISYSEVNO=@ISYSEVNO
WHERE ISYKOD=@ISYKOD"
                        End If

                        ' One parameter set serves both statements: ISYKOD is a value for the
                        ' INSERT and the WHERE key for the UPDATE. Every value is passed as
                        ' trimmed text, the level included.
                        kmt.Parameters.AddWithValue("@ISYKOD", kod)
                        kmt.Parameters.AddWithValue("@ISYUNVAN", txtIsyeriUnvani.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYUNVAN2", txtIsyeriUnvani2.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYUNVAN3", txtIsyeriUnvani3.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYSICILNO", txtIsyeriSicilNo.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYYETKILI", txtIsyeriYetkili.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYYETKILI2", txtIsyeriYetkili2.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYYETKILI3", txtIsyeriYetkili3.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYILILCE", txtIsyeriIl.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYSIRKETTURU", txtIsyeriSirketTur.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYFAALTURU", txtIsyeriFaaliyetTur.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYMUKELSEKLI", txtIsyeriMukellefSekli.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYHUKUKIYAP", txtIsyeriHukukiYapisi.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYVERDAIREKODU", txtIsyeriVergiDairesiKodu.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYVERDAIREADI", txtIsyeriVergiDairesiAdi.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYVERGIHESAPNO", txtIsyeriVergiHesapNo.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYOZKOD1", txtIsyeriOzelKod1.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYOZKOD2", txtIsyeriOzelKod2.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYOZKOD3", txtIsyeriOzelKod3.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYOZKOD4", txtIsyeriOzelKod4.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYOZKOD5", txtIsyeriOzelKod5.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYACIK1", txtIsyeriAcik1.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYACIK2", txtIsyeriAcik2.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYACIK3", txtIsyeriAcik3.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYACIK4", txtIsyeriAcik4.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYACIK5", txtIsyeriAcik5.Text.Trim)
                        kmt.Parameters.AddWithValue("@ISYSEVNO", txtIsyeriSeviyeNo.Text.Trim)

                        kmt.ExecuteNonQuery()
                        ' The commit comes before the connection is closed, so the reload below
                        ' reads the stored values.
                        strans.Commit()
                        Msg.Mesaj(Msg.Saved, False)
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        ' Tells which of the two handled buttons raised the event by comparing
                        ' item names.
                        If e.Item.Name = btnKaydetYeni.Name Then
                            yenisube()
                        Else
                            ' Reloading leaves the form in the "Eski Kart" state with Bekle
                            ' cleared, so saving again becomes an UPDATE.
                            eski(kod.ToString.Trim)
                        End If

                    Catch ex As Exception
                        Try
                            ' A failure of the rollback itself is reported separately.
                            strans.Rollback()
                        Catch exx As Exception
                            Msg.Mesaj(exx.Message, True)
                        End Try
                        ' The connection is closed on failure too, and the original exception is
                        ' reported after any rollback message.
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Msg.Hata(ex)
                    End Try
                End If

            Catch ex As Exception
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the row whose ISYKOD equals the trimmed code text, after confirmation. It counts
    ''' matching rows first and returns without a message when there are none. A successful delete
    ''' clears the form into the new-card state, which disables btnSil again. The connection is
    ''' opened before the question and stays open if the user declines or no row is found.
    ''' </summary>
    Private Sub btnSil_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim kmt As New SqlCommand
            kmt.Connection = Baglan

            If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then

                kmt.CommandText = "SELECT COUNT(*) FROM " & SirketName & "..ISYKART WITH(NOLOCK) WHERE ISYKOD=@ISYKOD"
                kmt.Parameters.AddWithValue("@ISYKOD", txtIsyeriKodu.Text.Trim)
                ' COUNT(*) comes back as a single scalar; any value above zero lets the delete
                ' run.
                Dim cnt As Integer = CInt(kmt.ExecuteScalar)
                If cnt > 0 Then
                    ' Reuses the same command, whose @ISYKOD parameter is already set from the
                    ' count query.
                    kmt.CommandText = "DELETE FROM " & SirketName & "..ISYKART WHERE ISYKOD=@ISYKOD"
                    kmt.ExecuteNonQuery()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Deleted, False)
                    ' Clearing after the delete sets the card to "Yeni Kart", so a later save
                    ' inserts rather than updating the removed row.
                    yenisube()
                Else
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' With unsaved edits the user must confirm; any answer but OK cancels the close. Without edits
    ''' the form closes.
    ''' </summary>
    Private Sub FrmTanIsyeri_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle = True Then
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
    ''' Closes the connection that eski or a declined delete may have left open.
    ''' </summary>
    Private Sub FrmTanIsyeri_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public IResult As New List(Of Result)
    Class Result
        Public Property SubeKodu As String
    End Class

    ''' <summary>
    ''' After confirming over unsaved edits, opens FrmListIsyeri as a modal picker and, on OK, loads
    ''' the first entry of its Result by that entry's ISYKOD.
    ''' </summary>
    Private Sub btnListe_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            Dim frm As New FrmListIsyeri(True)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Loading through eski locks the code, marks the card "Eski Kart" and clears
                ' Bekle.
                eski(frm.Result(0).ISYKOD.ToString)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for the listed editors marks the card as changed. txtIsyeriSeviyeNo and txtDurum
    ''' are not among them, so editing the level alone does not raise Bekle.
    ''' </summary>
    Private Sub txtIsyeriKodu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIsyeriKodu.TextChanged, txtIsyeriUnvani3.TextChanged, txtIsyeriUnvani2.TextChanged, txtIsyeriUnvani.TextChanged, txtIsyeriSirketTur.TextChanged, txtIsyeriSicilNo.TextChanged, txtIsyeriOzelKod5.TextChanged, txtIsyeriOzelKod4.TextChanged, txtIsyeriOzelKod3.TextChanged, txtIsyeriOzelKod2.TextChanged, txtIsyeriOzelKod1.TextChanged, txtIsyeriYetkili3.TextChanged, txtIsyeriYetkili2.TextChanged, txtIsyeriYetkili.TextChanged, txtIsyeriVergiHesapNo.TextChanged, txtIsyeriVergiDairesiKodu.TextChanged, txtIsyeriVergiDairesiAdi.TextChanged, txtIsyeriMukellefSekli.TextChanged, txtIsyeriHukukiYapisi.TextChanged, txtIsyeriFaaliyetTur.TextChanged, txtIsyeriAcik5.TextChanged, txtIsyeriAcik4.TextChanged, txtIsyeriAcik3.TextChanged, txtIsyeriAcik2.TextChanged, txtIsyeriAcik1.TextChanged, txtIsyeriIl.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same button and color rule as txtDurum_TextChanged when the field's Enabled
    ''' state changes; here the text is trimmed before comparing, while the TextChanged handler
    ''' compares it exactly.
    ''' </summary>
    Private Sub txtDurum_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtDurum.EnabledChanged

        Try
            If txtDurum.Text.Trim = "Yeni Kart" Then
                btnSil.Enabled = False
                txtDurum.ForeColor = Color.Black
                txtDurum.BackColor = Color.White
            Else
                btnSil.Enabled = True
                txtDurum.ForeColor = Color.White
                txtDurum.BackColor = Color.Red
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Keeps btnSil and the coloring in step with the card state: "Yeni Kart" disables deletion and
    ''' shows black on white; any other text, such as "Eski Kart", enables deletion and shows white
    ''' on red.
    ''' </summary>
    Private Sub txtDurum_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtDurum.TextChanged
        Try

            If txtDurum.Text = "Yeni Kart" Then
                btnSil.Enabled = False
                txtDurum.ForeColor = Color.Black
                txtDurum.BackColor = Color.White
            Else
                txtDurum.ForeColor = Color.White
                txtDurum.BackColor = Color.Red
                btnSil.Enabled = True
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
