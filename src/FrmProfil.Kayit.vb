Imports System.Data.SqlClient
Imports System.IO
Imports System.Font
Imports System.Drawing.Imaging
Imports ObredexCommon.Islemler
Imports System.Drawing
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports DevExpress.Utils
Imports System.Net.Mail
Imports ObredexCommon
Imports DevExpress.LookAndFeel
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports System.Drawing.Drawing2D
Imports System.Data.Common
Imports System.Runtime.ConstrainedExecution
Imports Color = System.Drawing.Color


Partial Public Class FrmProfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reorders the "Benim Menüm" table in GridControl2. With kategori False, the focused row swaps
    ''' with its neighbour, but only inside its own run of rows that share one USTMENU. With
    ''' kategori True, that whole run jumps over the neighbouring run. Finding a run this way
    ''' depends on rows with the same parent sitting next to each other. The Load query and
    ''' BenimMenuKaydiEkle keep them together.
    ''' </summary>
    Private Sub BenimMenuSirasiniDegistir(ByVal yukari As Boolean, ByVal kategori As Boolean)
        Try
            ' Negative handles and group rows do not map to a table row, so nothing moves.
            If GridView2.FocusedRowHandle < 0 OrElse GridView2.IsGroupRow(GridView2.FocusedRowHandle) Then Return
            Dim tablo As DataTable = TryCast(GridControl2.DataSource, DataTable)
            If tablo Is Nothing Then Return
            ' The index is the row's position in the DataTable, not on screen. Every later step
            ' works in table order.
            Dim sourceIndex As Integer = GridView2.GetDataSourceRowIndex(GridView2.FocusedRowHandle)
            If sourceIndex < 0 OrElse sourceIndex >= tablo.Rows.Count Then Return
            ' The rows are copied into a List so they can be removed, inserted and swapped freely.
            ' A new table is then built from the list.
            Dim rows As New List(Of DataRow)()
            For Each row As DataRow In tablo.Rows
                rows.Add(row)
            Next
            Dim secili As DataRow = rows(sourceIndex)
            Dim ustMenu As String = secili("USTMENU").ToString()
            ' start and endindex grow outward to cover the contiguous run with the same USTMENU.
            ' For USTMENU A,A,B,B,B with focus at index 3, start becomes 2 and endindex becomes 4.
            Dim start As Integer = sourceIndex
            Dim endindex As Integer = sourceIndex
            While start > 0 AndAlso rows(start - 1)("USTMENU").ToString() = ustMenu
                start -= 1
            End While
            While endindex < rows.Count - 1 AndAlso rows(endindex + 1)("USTMENU").ToString() = ustMenu
                endindex += 1
            End While
            If kategori Then
                Dim block As List(Of DataRow) = rows.GetRange(start, endindex - start + 1)
                If yukari Then
                    ' The first run cannot move up.
                    If start = 0 Then Return
                    Dim oncekiUstMenu As String = rows(start - 1)("USTMENU").ToString()
                    ' hedef walks back to the first row of the previous run. For A,A,B,B,B with
                    ' the B run at 2..4, hedef goes from 1 to 0. The run is removed and reinserted
                    ' at 0, giving B,B,B,A,A. Removal happens after hedef, so hedef stays valid.
                    Dim hedef As Integer = start - 1
                    While hedef > 0 AndAlso rows(hedef - 1)("USTMENU").ToString() = oncekiUstMenu
                        hedef -= 1
                    End While
                    rows.RemoveRange(start, block.Count)
                    rows.InsertRange(hedef, block)
                Else
                    ' The last run cannot move down.
                    If endindex = rows.Count - 1 Then Return
                    Dim sonrakiUstMenu As String = rows(endindex + 1)("USTMENU").ToString()
                    Dim sonHedef As Integer = endindex + 1
                    While sonHedef < rows.Count - 1 AndAlso rows(sonHedef + 1)("USTMENU").ToString() = sonrakiUstMenu
                        sonHedef += 1
                    End While
                    ' kaymaMiktari is the size of the next run. For A,A,B,B,B with the A run at
                    ' 0..1, sonHedef goes from 2 to 4, so the shift is 3. Removing A leaves B,B,B,
                    ' and inserting at 0+3 gives B,B,B,A,A.
                    Dim kaymaMiktari As Integer = sonHedef - endindex
                    rows.RemoveRange(start, block.Count)
                    rows.InsertRange(start + kaymaMiktari, block)
                End If
            Else
                ' A single row never leaves its run. A target outside start..endindex ends the
                ' method without a change.
                Dim target As Integer = If(yukari, sourceIndex - 1, sourceIndex + 1)
                If target < start OrElse target > endindex Then Return
                rows(sourceIndex) = rows(target)
                rows(target) = secili
            End If
            ' Clone copies only the schema, and ImportRow copies each row's values into it in the
            ' new order. The rebound table is the one btnKaydet reads, so the new order is what
            ' gets saved.
            Dim newTable As DataTable = tablo.Clone()
            For Each row As DataRow In rows
                newTable.ImportRow(row)
            Next
            GridControl2.DataSource = newTable
            ' secili is still the original DataRow, and the new table was filled in list order, so
            ' its list index is its new table index. Focus follows the moved row.
            GridView2.FocusedRowHandle = GridView2.GetRowHandle(rows.IndexOf(secili))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The handler is on the shared UserLookAndFeel.Default. Removing it stops that object from
    ''' calling into this closed form or keeping it referenced.
    ''' </summary>
    Private Sub FrmProfil_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf UserLookAndFeel_Default_StyleChanged
    End Sub

    ''' <summary>
    ''' After any skin change, the Bezier palette rule is applied again.
    ''' </summary>
    Private Sub UserLookAndFeel_Default_StyleChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnsureBezierLightPalette()
    End Sub

    ''' <summary>
    ''' If "The Bezier" skin is active with any palette other than OfficeWhite, this switches to
    ''' OfficeWhite. SetSkinStyle raises StyleChanged again, which calls back into this method. The
    ''' isApplyingBezierPalette flag makes that nested call return at once. Finally clears the flag,
    ''' and errors are ignored.
    ''' </summary>
    Private Sub EnsureBezierLightPalette()
        If isApplyingBezierPalette Then Return
        Try
            Dim skinAdi = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName
            If Not String.Equals(skinAdi, "The Bezier", StringComparison.OrdinalIgnoreCase) Then Return
            Dim paletAdi = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName
            If String.Equals(paletAdi, "OfficeWhite", StringComparison.OrdinalIgnoreCase) Then Return
            isApplyingBezierPalette = True
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle("The Bezier", "OfficeWhite")
        Catch
        Finally
            isApplyingBezierPalette = False
        End Try
    End Sub

    ''' <summary>
    ''' EskiProfil raises gorsellerYukleniyor while it assigns the stored images, so loading alone
    ''' does not count as a change.
    ''' </summary>
    Private Sub picFoto_EditValueChanged(sender As Object, e As EventArgs) Handles picFoto.EditValueChanged
        If gorsellerYukleniyor Then Return
        fotoDegisti = True
    End Sub

    Private Sub picBanner_EditValueChanged(sender As Object, e As EventArgs) Handles picBanner.EditValueChanged
        If gorsellerYukleniyor Then Return
        bannerDegisti = True
    End Sub

    ''' <summary>
    ''' Returns PNG bytes for any input image, after drawing it into a new Bitmap. These bytes are
    ''' what btnKaydet writes to KULFOTO and KULBANNER.
    ''' </summary>
    Public Function ImageToData(ByVal image As Image) As Byte()
        Using ms As New MemoryStream()
            Using BMP As New Bitmap(image)
                BMP.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Order of steps: palette rule, compact mode, placeholders, confirmation, image encoding, and
    ''' one transaction for the menu rows and TKULDETAY. After the commit, the in-memory KulInfo is
    ''' updated, the ProfilKaydedildi event is raised, and a summary is shown. Errors are shown by
    ''' Msg.Hata, and Finally closes the connection.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            EnsureBezierLightPalette()

            ' The skin name is read after the palette rule runs. It is stored as KULTEMA.
            Dim skinAdi = Me.LookAndFeel.ActiveSkinName

            ' This is a global DevExpress setting: compact UI is on only for the WXI skin.
            If skinAdi = "WXI" Then
                DevExpress.XtraEditors.WindowsFormsSettings.CompactUIMode = DefaultBoolean.True
            Else
                DevExpress.XtraEditors.WindowsFormsSettings.CompactUIMode = DefaultBoolean.False

            End If

            ' A changed image that is now empty becomes the ResimYok placeholder, so ImageToData
            ' always has an image to encode.
            If fotoDegisti AndAlso picFoto.Image Is Nothing Then
                picFoto.Image = My.Resources.Resources.ResimYok
            End If
            If bannerDegisti AndAlso picBanner.Image Is Nothing Then
                picBanner.Image = My.Resources.Resources.ResimYok
            End If

            ' Any answer other than OK cancels, before anything is written.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If

            Dim bannerData() As Byte = Nothing
            Dim fotoData() As Byte = Nothing

            ' Images are encoded before the connection opens. An encoding failure stops the save
            ' with a message naming which image failed.
            If bannerDegisti Then
                Try
                    bannerData = ImageToData(picBanner.Image)
                Catch ex As Exception
                    Throw New InvalidOperationException("Banner görseli işlenemedi.", ex)
                End Try
            End If

            If fotoDegisti Then
                Try
                    fotoData = ImageToData(picFoto.Image)
                Catch ex As Exception
                    Throw New InvalidOperationException("Profil fotoğrafı işlenemedi.", ex)
                End Try
            End If

            ' Baglan is shared by the form's methods. It is closed first so Open does not fail on
            ' an already-open connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()


            ' SSL is stored as 1 or 0. EskiProfil checks only for 1.
            Dim sslDegeri As Integer = If(checkSSL.Checked, 1, 0)

            ' The grid tables are checked before the transaction, and only for the tabs that are
            ' active.
            Dim menuTablo As DataTable = TryCast(GridControl2.DataSource, DataTable)
            If menuDuzenlemeAktif AndAlso menuTablo Is Nothing Then
                Throw New InvalidOperationException("Benim Menüm listesi yüklenemedi.")
            End If

            Dim acilisTablo As DataTable = TryCast(GridControlAcilis.DataSource, DataTable)
            If acilisDuzenlemeAktif AndAlso acilisTablo Is Nothing Then
                Throw New InvalidOperationException("Açılış ekranları listesi yüklenemedi.")
            End If

            ' Menu rows and the profile update commit together. Any failure rolls both back and
            ' rethrows to the outer Catch.
            Using transaction As SqlTransaction = Baglan.BeginTransaction()

                Try

                    If menuDuzenlemeAktif Then
                        ' Topics 1 and 3 are always replaced, because GridControl2 holds both.
                        ' Topic 2 is deleted only when the startup table is reinserted too;
                        ' otherwise the stored startup screens stay.
                        Dim konuFiltresi = If(acilisDuzenlemeAktif, "(1,2,3)", "(1,3)")
                        Using temizleKomut As New SqlCommand("DELETE FROM " & MasterName & "..TKULMENU WHERE KULKOD=@KulKod AND KONU IN " & konuFiltresi, Baglan, transaction)
                            temizleKomut.Parameters.AddWithValue("@KulKod", KulKod)
                            temizleKomut.ExecuteNonQuery()
                        End Using

                        ' One command is reused and its parameter values are reset for each row.
                        ' Rows are inserted in the current table order, menu rows before startup
                        ' rows.
                        Using menuKomut As New SqlCommand("INSERT INTO " & MasterName & "..TKULMENU (KULKOD, KONU, USTMENU, ALTMENU, NAME) VALUES (@KulKod, @Konu, @UstMenu, @AltMenu, @Name)", Baglan, transaction)
                            menuKomut.Parameters.AddWithValue("@KulKod", KulKod)
                            menuKomut.Parameters.Add("@Konu", SqlDbType.Int)
                            menuKomut.Parameters.Add("@UstMenu", SqlDbType.NVarChar)
                            menuKomut.Parameters.Add("@AltMenu", SqlDbType.NVarChar)
                            menuKomut.Parameters.Add("@Name", SqlDbType.NVarChar)

                            Dim kaynaklar As New List(Of DataTable) From {menuTablo}
                            If acilisDuzenlemeAktif Then
                                kaynaklar.Add(acilisTablo)
                            End If

                            For Each kaynak In kaynaklar
                                For Each satir As DataRow In kaynak.Rows
                                    ' KONU is converted with Convert.ToInt32. A value that cannot
                                    ' convert throws and rolls back the whole save.
                                    menuKomut.Parameters("@Konu").Value = Convert.ToInt32(satir("KONU"))
                                    menuKomut.Parameters("@UstMenu").Value = satir("USTMENU").ToString().Trim()
                                    menuKomut.Parameters("@AltMenu").Value = satir("ALTMENU").ToString().Trim()
                                    menuKomut.Parameters("@Name").Value = satir("NAME").ToString().Trim()
                                    menuKomut.ExecuteNonQuery()
                                Next
                            Next
                        End Using
                    End If

                    ' Photo and banner columns are added only when changed, so unchanged images
                    ' keep their stored bytes. All other columns are always overwritten from the
                    ' form.
                    Dim sqlYaz As String = "UPDATE " & MasterName & "..TKULDETAY SET KULSIFRE=@KULSIFRE,KULMAILADI=@KULMAILADI,KULMAIL=@KULMAIL,KULMAILSIFRE=@KULMAILSIFRE,KULMAILPORT=@KULMAILPORT,KULMAILHOST=@KULMAILHOST,KULMAILSSL=@KULMAILSSL,KULMAILIMZA=@KULMAILIMZA,KULTEMA=@KULTEMA"
                    If fotoDegisti Then sqlYaz &= ",KULFOTO=@KULFOTO"
                    If bannerDegisti Then sqlYaz &= ",KULBANNER=@KULBANNER"
                    sqlYaz &= " WHERE KULKOD=@KulKod"

                    Using sqlproc As New SqlCommand(sqlYaz, Baglan, transaction)
                        sqlproc.Parameters.AddWithValue("@KulKod", KulKod)

                        If fotoDegisti Then
                            ' A size of -1 sends the bytes as varbinary(max).
                            Dim paramFoto = sqlproc.Parameters.Add("@KULFOTO", SqlDbType.VarBinary, -1)
                            paramFoto.Value = fotoData
                        End If

                        If bannerDegisti Then
                            Dim paramBanner = sqlproc.Parameters.Add("@KULBANNER", SqlDbType.VarBinary, -1)
                            paramBanner.Value = bannerData
                        End If

                        sqlproc.Parameters.AddWithValue("@KULSIFRE", txtSifre.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULMAILADI", txtEpostaAd.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULMAIL", txtEposta.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULMAILSIFRE", txtEpostaSifre.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULMAILPORT", txtPort.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULMAILHOST", txtHost.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULMAILSSL", sslDegeri)
                        sqlproc.Parameters.AddWithValue("@KULMAILIMZA", txtImza.Text.Trim())
                        sqlproc.Parameters.AddWithValue("@KULTEMA", skinAdi)
                        sqlproc.ExecuteNonQuery()
                    End Using

                    transaction.Commit()
                Catch
                    transaction.Rollback()
                    Throw
                End Try
            End Using

            ' KulSifre is updated only after a successful commit. txtSifre_ButtonClick checks the
            ' old password against it.
            KulSifre = txtSifre.Text

            ' The in-memory profile is updated only after success. The change flags are then reset
            ' so the next save leaves the stored images alone.
            If bannerDegisti Then
                Islemler.KulInfo.KULBANNER = picBanner.Image
            End If
            If fotoDegisti Then
                Islemler.KulInfo.KULFOTO = picFoto.Image
            End If
            bannerDegisti = False
            fotoDegisti = False

            Islemler.KulInfo.KULMAILIMZA = txtImza.Text.Trim()
            Islemler.KulInfo.KULMAIL = txtEposta.Text.Trim()
            Islemler.KulInfo.KULMAILADI = txtEpostaAd.Text.Trim()
            Islemler.KulInfo.KULMAILHOST = txtHost.Text.Trim()
            Islemler.KulInfo.KULMAILPORT = txtPort.Text.Trim()
            Islemler.KulInfo.KULMAILSIFRE = txtEpostaSifre.Text.Trim()
            Islemler.KulInfo.KULMAILSSL = sslDegeri
            Islemler.KulInfo.KULTEMA = skinAdi

            ' Raised after KulInfo holds the new values, so handlers read the saved profile.
            RaiseEvent ProfilKaydedildi(Me, EventArgs.Empty)

            Dim sonMesaj As String = "Profil kaydedildi."
            If menuDuzenlemeAktif Then sonMesaj &= " Menü seçimleri kaydedildi."
            If acilisDuzenlemeAktif Then sonMesaj &= " Açılış ekranları bir sonraki uygulama açılışında yüklenecek."
            Msg.Mesaj(sonMesaj, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Adds an external file as a topic 3 row. USTMENU is the full path, ALTMENU is the file name
    ''' without extension, and NAME is empty. Unlike Ekle, this path has no duplicate check.
    ''' </summary>
    Private Sub btnHariciEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHariciEkle.Click
        Try
            Dim openFileDialogDis As New OpenFileDialog()
            If openFileDialogDis.ShowDialog() = DialogResult.OK Then
                Dim dosyaBilgisi As New FileInfo(openFileDialogDis.FileName)
                Dim hedefTablo As DataTable = TryCast(GridControl2.DataSource, DataTable)
                If hedefTablo Is Nothing Then
                    Throw New InvalidOperationException("Benim Menüm listesi yüklenemedi.")
                End If

                BenimMenuKaydiEkle(hedefTablo, 3, openFileDialogDis.FileName, IO.Path.GetFileNameWithoutExtension(dosyaBilgisi.Name), "")
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtSifre_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtSifre.ButtonClick
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the chosen file's path goes into txtImza, not the image content.
    ''' </summary>
    Private Sub txtImza_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtImza.ButtonClick
        Try

            Dim ofd As New OpenFileDialog()
            ofd.Filter = "Resim Dosyaları|*.jpg;*.jpeg;*.png;"
            If ofd.ShowDialog() = DialogResult.OK Then
                txtImza.Text = ofd.FileName
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The old password is checked against the in-memory KulSifre with an exact comparison. A match
    ''' only changes txtSifre; the database changes on the next save.
    ''' </summary>
    Private Sub txtSifre_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtSifre.ButtonClick
        Try
            Dim eski As New SifreControl
            If DevExpress.XtraEditors.XtraDialog.Show(eski, "Şifre Güncelle", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                If KulSifre = eski.EskiSifre Then
                    txtSifre.Text = eski.YeniSifre
                Else
                    Msg.Mesaj("Eski Şifreniz Hatalı ...", True)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nesne is whichever picture was last under the mouse. The image is loaded from a memory copy
    ''' of the file and redrawn into a new Bitmap, so the stream and the temporary image can be
    ''' disposed while the picture keeps a standalone copy.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim ofd As New OpenFileDialog
            If ofd.ShowDialog = DialogResult.OK Then
                Using ms As New MemoryStream(System.IO.File.ReadAllBytes(ofd.FileName))
                    Using imagetemp As Image = Image.FromStream(ms)
                        Nesne.Image = New Bitmap(imagetemp)
                    End Using
                End Using
                If Nesne Is picFoto Then
                    fotoDegisti = True
                End If
                If Nesne Is picBanner Then
                    bannerDegisti = True
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resetting to the placeholder counts as a change, so the next save stores the placeholder
    ''' bytes.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Nesne.Image = My.Resources.Resources.ResimYok
            If Nesne Is picFoto Then
                fotoDegisti = True
            End If
            If Nesne Is picBanner Then
                bannerDegisti = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles MouseMove of both pictures and records which one the popup menu and the image
    ''' buttons act on.
    ''' </summary>
    Private Sub picFoto_Properties_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFoto.MouseMove, picBanner.MouseMove
        Try
            Nesne = CType(sender, PictureEdit)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The clear item is enabled only when the current picture has an image.
    ''' </summary>
    Private Sub PopupMenu1_BeforePopup(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupMenu1.BeforePopup
        Try
            If Nesne.Image IsNot Nothing Then
                BarButtonItem3.Enabled = True
            Else
                BarButtonItem3.Enabled = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pencere holds "Mdi" or "Child"; its value is read elsewhere.
    ''' </summary>
    Private Sub txtTekPencere_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles txtTekPencere.ItemClick
        Try
            Pencere = "Mdi"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtÇokPencere_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles txtÇokPencere.ItemClick
        Try
            Pencere = "Child"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends a test mail from the entered address to itself, using the host, port, credentials and
    ''' SSL setting on the form. Nothing is saved.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim transaction As SqlTransaction = Nothing
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim StrSQL As New SqlCommand
            StrSQL.Connection = Baglan
            transaction = Baglan.BeginTransaction()
            StrSQL.Transaction = transaction

            ' These checks compare the raw text, so a field holding only spaces passes.
            If txtEposta.Text = "" Then
                Msg.Mesaj("Lütfen E-Posta Alanını Doldurunuz ...", True)
                Exit Sub
            End If

            If txtEpostaSifre.Text = "" Then
                Msg.Mesaj("Lütfen Şifre Alanını Doldurunuz ...", True)
                Exit Sub
            End If

            If txtHost.Text = "" Then
                Msg.Mesaj("Lütfen Host Alanını Doldurunuz ...", True)
                Exit Sub
            End If

            If txtPort.Text = "" Then
                Msg.Mesaj("Lütfen Port Alanını Doldurunuz ...", True)
                Exit Sub
            End If

            Try
                Using Mail As New System.Net.Mail.MailMessage, Smtp As New System.Net.Mail.SmtpClient
                    Mail.From = New System.Net.Mail.MailAddress(txtEposta.Text, txtEpostaAd.Text)
                    Mail.To.Add(txtEposta.Text)
                    Mail.IsBodyHtml = True
                    Mail.Subject = "Test Mail"
                    Mail.Body = "Test Mail"
                    Smtp.EnableSsl = checkSSL.Checked
                    Smtp.Credentials = New System.Net.NetworkCredential(txtEposta.Text, txtEpostaSifre.Text)
                    ' The port text is converted to an integer implicitly. Non-numeric text throws
                    ' and is handled by the inner Catch.
                    Smtp.Port = txtPort.Text
                    Smtp.Host = txtHost.Text
                    Smtp.Send(Mail)
                    transaction.Commit()
                    Msg.Mesaj("Başarıyla Gönderildi ...", False)
                End Using
            Catch ex As Exception
                ' A hint is shown first, then the exception details.
                Try
                    Msg.Mesaj("Lütfen E-Posta Bilgilerinizi Doğru Şekilde Doldurunuz ...", True)
                    transaction.Rollback()
                Catch ex2 As Exception

                End Try
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Finally runs on the early Exit Sub paths too, so the transaction is disposed and the
            ' connection closed in every case.
            If transaction IsNot Nothing Then transaction.Dispose()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A small editor shown in an XtraDialog by txtSifre_ButtonClick. It has two stacked text boxes
    ''' whose text is exposed as EskiSifre and YeniSifre.
    ''' </summary>
    Public Class SifreControl
        Inherits XtraUserControl

        Sub New()
            Dim stepHeight As Integer = 100

            Dim layoutControl As New LayoutControl()
            layoutControl.Dock = DockStyle.Fill

            ' The items have no labels; the NullText prompts set below show each box's purpose.
            Dim child As LayoutControlItem = layoutControl.AddItem(String.Empty, txteskisifre)
            child.TextVisible = False
            child = layoutControl.AddItem(String.Empty, txtyenisifre)
            child.TextVisible = False

            txteskisifre.Properties.NullText = "Lütfen Eski Şifrenizi Giriniz ..."
            txtyenisifre.Properties.NullText = "Lütfen Yeni Şifrenizi Giriniz ..."

            Controls.Add(layoutControl)
            Height = stepHeight
            Dock = DockStyle.Top
        End Sub

        ''' <summary>
        ''' Field initializers run before the constructor body, so both text boxes exist when New
        ''' places them.
        ''' </summary>
        Private WithEvents txteskisifre As New DevExpress.XtraEditors.TextEdit
        Private WithEvents txtyenisifre As New DevExpress.XtraEditors.TextEdit
        Public Property EskiSifre As String
            Get
                Return txteskisifre.Text
            End Get
            Set(value As String)
                txteskisifre.Text = value
            End Set
        End Property

        Public Property YeniSifre As String
            Get
                Return txtyenisifre.Text
            End Get
            Set(value As String)
                txtyenisifre.Text = value
            End Set
        End Property

    End Class

End Class
