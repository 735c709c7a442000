Imports AllaRex
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' FrmProfil as the main window opens it (with its menu and the start-up check): my-menu and start-up screens, the
''' profile save, the password change and the test mail; and the main window opening the start-up screens.
''' </summary>
Public Class ProfilTests
    Inherits EkranTesti

    ' The session user's row as the seed has it; the tests put it back (other developers log in with it).
    Private Shared ReadOnly Asil As DataTable = Vt.Tablo("SELECT KULMAILADI, KULMAIL, KULMAILSIFRE, KULMAILHOST, KULMAILPORT, KULMAILSSL, KULMAILIMZA, KULTEMA FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'")

    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' All of ADMIN's menu rows are removed: the my-menu (KONU=1), start-up (KONU=2) and
        ' external-file (KONU=3) rows the tests write.
        Vt.Yap("DELETE FROM ERPMASTER..TKULMENU WHERE KULKOD='ADMIN'")
        ' Asil is read once, when the class is first used, before any test changes the row. Its
        ' first row must exist, or this indexing fails.
        Dim r = Asil.Rows(0)
        ' @p0 to @p7 take Asil's eight columns in order. The password goes back to '1234', which
        ' the password test enters as the old password. The photo and banner go back to NULL,
        ' which the picture tests check on the column they did not touch.
        Vt.Yap("UPDATE ERPMASTER..TKULDETAY SET KULSIFRE='1234', KULMAILADI=@p0, KULMAIL=@p1, KULMAILSIFRE=@p2, KULMAILHOST=@p3, KULMAILPORT=@p4, KULMAILSSL=@p5, KULMAILIMZA=@p6, KULTEMA=@p7, KULFOTO=NULL, KULBANNER=NULL WHERE KULKOD='ADMIN'",
               r(0), r(1), r(2), r(3), r(4), r(5), r(6), r(7))
        ' This deletes the PNGs that Png leaves in the temp folder, recognised by their zq_profil_
        ' prefix.
        Array.ForEach(IO.Directory.GetFiles(IO.Path.GetTempPath(), "zq_profil_*.png"), Sub(d) IO.File.Delete(d))
    End Sub

    ''' <summary>Selects a tab page as a user does (its buttons can be pressed only while it shows).</summary>
    Private Shared Sub Sekme(f As Form, sayfa As String)
        Dim tab = Uye(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1")
        Dim p = Uye(Of DevExpress.XtraTab.XtraTabPage)(f, sayfa)
        Ekran.Yap(Sub() tab.SelectedTabPage = p)
    End Sub

    Private Shared Sub Kaydet(f As Form)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        ' StartsWith accepts the success box even when more text follows "Profil kaydedildi.".
        Assert.StartsWith("Profil kaydedildi.", Ekran.Cevapla("OK"))
    End Sub

    <Fact>
    Public Sub BenimMenumVeAcilisEkranlariKaydedilirVeYenidenAcilincaGorunur()
        Dim f = Oturum.Ac("FrmProfil")
        Sekme(f, "XtraTabPage2")
        ' GridView1 is the source list on this tab. btnEkle copies its focused row into GridView2,
        ' the my-menu list.
        Ekran.SatirOdakla(f, "GridView1", "NAME", "FrmListSirket")
        Ekran.Tikla(Uye(Of Control)(f, "btnEkle"))
        Ekran.SatirOdakla(f, "GridView1", "NAME", "FrmListSatici")
        Ekran.Tikla(Uye(Of Control)(f, "btnEkle"))
        Sekme(f, "tabAcilisEkranlari")
        Ekran.SatirOdakla(f, "GridViewAcilisKaynak", "NAME", "FrmListVerdaire")
        Ekran.Tikla(Uye(Of Control)(f, "btnAcilisEkle"))
        Kaydet(f)
        ' The two my-menu rows (KONU=1) are stored under Listeler. The start-up row (KONU=2)
        ' stores the screen's caption in ALTMENU.
        Assert.Equal(2, Vt.Say("ERPMASTER..TKULMENU", "KULKOD='ADMIN' AND KONU=1 AND USTMENU='Listeler'"))
        Assert.Equal("Vergi Daireleri", Vt.Deger("SELECT ALTMENU FROM ERPMASTER..TKULMENU WHERE KULKOD='ADMIN' AND KONU=2 AND NAME='FrmListVerdaire'"))
        Ekran.Kapat(f)
        ' The form is reopened so both lists are filled from the saved rows. They must show the
        ' screens in the order they were added.
        Dim g = Oturum.Ac("FrmProfil")
        Assert.Equal({"Şirketler", "Satıcılar"}, Ekran.Degerler(g, "GridView2", "ALTMENU"))
        Assert.Equal({"Vergi Daireleri"}, Ekran.Degerler(g, "GridViewAcilis", "ALTMENU"))
    End Sub

    <Fact>
    Public Sub MenuSirasiDegisirVeKaldirilanSilinir()
        Dim f = Oturum.Ac("FrmProfil")
        Sekme(f, "XtraTabPage2")
        For Each ad In {"FrmListSirket", "FrmListSatici", "FrmBildirimlerim"}
            Ekran.SatirOdakla(f, "GridView1", "NAME", ad)
            Ekran.Tikla(Uye(Of Control)(f, "btnEkle"))
        Next
        Ekran.SatirOdakla(f, "GridView2", "NAME", "FrmListSatici")
        Ekran.Tikla(Uye(Of Control)(f, "btnMenuYukari"))
        ' Starting from Sirket, Satici, Bildirimlerim, the menu-up and category-down pair must
        ' give Bildirimlerim, Satici, Sirket. The opposite pair that follows must restore the
        ' starting order.
        Ekran.Tikla(Uye(Of Control)(f, "btnKategoriAsagi"))
        Assert.Equal({"FrmBildirimlerim", "FrmListSatici", "FrmListSirket"}, Ekran.Degerler(f, "GridView2", "NAME"))
        Ekran.Tikla(Uye(Of Control)(f, "btnMenuAsagi"))
        Ekran.Tikla(Uye(Of Control)(f, "btnKategoriYukari"))
        Assert.Equal({"FrmListSirket", "FrmListSatici", "FrmBildirimlerim"}, Ekran.Degerler(f, "GridView2", "NAME"))
        Ekran.SatirOdakla(f, "GridView2", "NAME", "FrmListSirket")
        Ekran.Tikla(Uye(Of Control)(f, "btnKaldir"))
        Kaydet(f)
        ' Ordering by MENUID reads the rows in save order. After Sirket is removed, the list's
        ' remaining order must be the stored one.
        Dim dt = Vt.Tablo("SELECT NAME FROM ERPMASTER..TKULMENU WHERE KULKOD='ADMIN' AND KONU=1 ORDER BY MENUID")
        Assert.Equal({"FrmListSatici", "FrmBildirimlerim"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    ' Job: the start-up list's up, down and remove buttons; the saved start-up screens keep the list's order.
    <Fact>
    Public Sub AcilisSirasiDegisirVeKaldirilanSilinir()
        Dim f = Oturum.Ac("FrmProfil")
        Sekme(f, "tabAcilisEkranlari")
        For Each ad In {"FrmListVerdaire", "FrmListSirket", "FrmListSatici"}
            Ekran.SatirOdakla(f, "GridViewAcilisKaynak", "NAME", ad)
            Ekran.Tikla(Uye(Of Control)(f, "btnAcilisEkle"))
        Next
        Ekran.SatirOdakla(f, "GridViewAcilis", "NAME", "FrmListSatici")
        ' Trace: Verdaire, Sirket, Satici. Satici moves up, giving Verdaire, Satici, Sirket.
        ' Verdaire moves down, giving Satici, Verdaire, Sirket. Removing Sirket leaves Satici,
        ' Verdaire, which is the order expected in MENUID order.
        Ekran.Tikla(Uye(Of Control)(f, "btnAcilisYukari"))
        Ekran.SatirOdakla(f, "GridViewAcilis", "NAME", "FrmListVerdaire")
        Ekran.Tikla(Uye(Of Control)(f, "btnAcilisAsagi"))
        Ekran.SatirOdakla(f, "GridViewAcilis", "NAME", "FrmListSirket")
        Ekran.Tikla(Uye(Of Control)(f, "btnAcilisKaldir"))
        Kaydet(f)
        Dim dt = Vt.Tablo("SELECT NAME FROM ERPMASTER..TKULMENU WHERE KULKOD='ADMIN' AND KONU=2 ORDER BY MENUID")
        Assert.Equal({"FrmListSatici", "FrmListVerdaire"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub CiftEklemeVeSecimsizEklemeUyarir()
        Dim f = Oturum.Ac("FrmProfil")
        Sekme(f, "XtraTabPage2")
        Ekran.SatirOdakla(f, "GridView1", "NAME", "FrmListSirket")
        Ekran.Tikla(Uye(Of Control)(f, "btnEkle"))
        ' The second add raises a message box, so the click is only started and not awaited.
        ' Cevapla then answers the box.
        Ekran.Baslat(Sub() Uye(Of SimpleButton)(f, "btnEkle").PerformClick())
        Assert.Equal("İşlem Zaten Ekli ...", Ekran.Cevapla("OK"))
        Sekme(f, "tabAcilisEkranlari")
        Ekran.SatirOdakla(f, "GridViewAcilisKaynak", "NAME", "FrmListSirket")
        Ekran.Tikla(Uye(Of Control)(f, "btnAcilisEkle"))
        Ekran.Baslat(Sub() Uye(Of SimpleButton)(f, "btnAcilisEkle").PerformClick())
        Assert.Equal("Bu ekran açılış listesinde zaten var.", Ekran.Cevapla("OK"))
        Sekme(f, "XtraTabPage2")
        ' FocusedRowHandle -1 leaves no row focused, so the add has no row to copy and must warn
        ' instead.
        Ekran.Calistir(Sub() Uye(Of GridView)(f, "GridView1").FocusedRowHandle = -1)
        Ekran.Baslat(Sub() Uye(Of SimpleButton)(f, "btnEkle").PerformClick())
        Assert.Equal("Lütfen geçerli bir satır seçiniz.", Ekran.Cevapla("OK"))
    End Sub

    <Fact>
    Public Sub FotografKaldirilincaVarsayilanResimKaydedilir()
        Dim f = Oturum.Ac("FrmProfil")
        Dim foto = Uye(Of Control)(f, "picFoto")
        ' The mouse move marks picFoto as the picture under the mouse. The right-button release
        ' opens the popup from which BarButtonItem3 removes the photo.
        Ekran.Cagir(foto, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Ekran.Cagir(foto, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem3"))
        Kaydet(f)
        Dim veri = CType(Vt.Deger("SELECT KULFOTO FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'"), Byte())
        ' After the removal, KULFOTO must still hold data, the default picture, whose first four
        ' bytes are checked. The banner must stay NULL.
        Assert.Equal({&H89, &H50, &H4E, &H47}, veri.Take(4).Select(Function(b) CInt(b)).ToArray())
        Assert.Null(Vt.Deger("SELECT KULBANNER FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'"))
    End Sub

    ''' <summary>A small PNG of the given size in the temp folder.</summary>
    Private Shared Function Png(en As Integer, boy As Integer) As String
        ' A new GUID keeps each file name unique. The zq_profil_ prefix lets Temizle find and
        ' delete the file.
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "zq_profil_" & Guid.NewGuid.ToString("N") & ".png")
        Using b As New Bitmap(en, boy)
            b.Save(yol, Imaging.ImageFormat.Png)
        End Using
        Return yol
    End Function

    ' Job: the picture popup's "add" loads the chosen file into the photo or the banner (the one under the mouse); the save
    ' writes that picture's column only.
    <Theory>
    <InlineData("picFoto", "KULFOTO", "KULBANNER")>
    <InlineData("picBanner", "KULBANNER", "KULFOTO")>
    Public Sub EklenenResimKaydedilir(resimKutusu As String, kolon As String, digerKolon As String)
        ' An odd size of 7 by 5 makes the stored image recognisable: the saved bytes must decode
        ' to exactly that size.
        Dim dosya = Png(7, 5)
        Dim f = Oturum.Ac("FrmProfil")
        ' Only the mouse move picks which picture the popup's add item fills. The item is then
        ' clicked directly, without opening the popup.
        Ekran.Cagir(Uye(Of Control)(f, resimKutusu), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem1"))
        Ekran.DosyaSec(dosya, f)
        Kaydet(f)
        Assert.Null(Vt.Deger("SELECT " & digerKolon & " FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'"))
        Using ms As New IO.MemoryStream(CType(Vt.Deger("SELECT " & kolon & " FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'"), Byte()))
            Using resim = Image.FromStream(ms)
                Assert.Equal(Imaging.ImageFormat.Png.Guid, resim.RawFormat.Guid)
                Assert.Equal(New Size(7, 5), resim.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub HariciDosyaBenimMenumeKaydedilir()
        Dim dosya = Png(2, 2)
        Dim f = Oturum.Ac("FrmProfil")
        Sekme(f, "XtraTabPage2")
        Ekran.Tikla(Uye(Of Control)(f, "btnHariciEkle"))
        Ekran.DosyaSec(dosya, f)
        Kaydet(f)
        ' A KONU=3 row stores the full file path in USTMENU and the file name without its
        ' extension in ALTMENU.
        Assert.Equal(IO.Path.GetFileNameWithoutExtension(dosya),
                     Vt.Deger("SELECT ALTMENU FROM ERPMASTER..TKULMENU WHERE KULKOD='ADMIN' AND KONU=3 AND USTMENU=@p0", dosya))
    End Sub

    <Fact>
    Public Sub ImzaResmiSecilipKaydedilir()
        Dim dosya = Png(2, 2)
        Dim f = Oturum.Ac("FrmProfil")
        Dim imza = Uye(Of ButtonEdit)(f, "txtImza")
        ' The first button of txtImza opens the file picker. KULMAILIMZA must then hold the chosen
        ' file's path itself.
        Ekran.Yap(Sub() imza.PerformClick(imza.Properties.Buttons(0)))
        Ekran.DosyaSec(dosya, f)
        Kaydet(f)
        Assert.Equal(dosya, Vt.Deger("SELECT KULMAILIMZA FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'"))
    End Sub

    <Fact>
    Public Sub SecilenTemaKaydedilirVeAcilistaUygulanir()
        ' Skin, palette and compact mode are settings for the whole process. They are saved here
        ' and restored in Finally so later tests start from the same look.
        Dim varsayilan = DevExpress.LookAndFeel.UserLookAndFeel.Default
        Dim tema = varsayilan.ActiveSkinName, palet = varsayilan.ActiveSvgPaletteName
        Dim kompakt = WindowsFormsSettings.CompactUIMode
        Try
            Dim f = Oturum.Ac("FrmProfil")
            Dim menu = Uye(Of DevExpress.XtraBars.SkinBarSubItem)(f, "txtTheme")
            Ekran.Tikla(menu.ItemLinks.First(Function(l) l.Item.Caption = "WXI").Item)
            Kaydet(f)
            Assert.Equal("WXI", Vt.Deger("SELECT KULTEMA FROM ERPMASTER..TKULDETAY WHERE KULKOD='ADMIN'"))
            ' Choosing WXI must also switch compact UI mode on.
            Assert.Equal(DevExpress.Utils.DefaultBoolean.True, WindowsFormsSettings.CompactUIMode)
            Ekran.Calistir(Sub()
                               ' The skin is forced to Basic before the start-up code runs again,
                               ' so WXI can only come back from the saved KULTEMA.
                               varsayilan.SetSkinStyle("Basic")
                               AllaRex.Baslangic.OturumAc()
                           End Sub)
            Assert.Equal("WXI", varsayilan.ActiveSkinName)
        Finally
            Ekran.Calistir(Sub() varsayilan.SetSkinStyle(tema, palet))
            WindowsFormsSettings.CompactUIMode = kompakt
        End Try
    End Sub

    <Fact>
    Public Sub AnaPencereAcilisEkranlariniAcar()
        Vt.Yap("INSERT INTO ERPMASTER..TKULMENU (KULKOD, KONU, USTMENU, ALTMENU, NAME) VALUES ('ADMIN', 2, 'Listeler', 'Vergi Daireleri', 'FrmListVerdaire')")
        ' The main window is built directly. Within 5 seconds it must have opened FrmListVerdaire
        ' from the KONU=2 row seeded above.
        Ekran.Goster(Function() Ekran.Kaydet(New FrmAnaMenu))
        Assert.NotNull(Ekran.FormBekle(Of FrmListVerdaire)(5))
    End Sub

    <Fact>
    Public Sub SifreDegisikligiEskiSifreyiSorar()
        Dim f = Oturum.Ac("FrmProfil")
        Dim sifre = Uye(Of ButtonEdit)(f, "txtSifre")
        SifreDialogu(sifre, "yanlis", "ZQ5678")
        Assert.Equal("Eski Şifreniz Hatalı ...", Ekran.Cevapla("OK"))
        ' After a wrong old password, the field keeps '1234', the value Temizle restores.
        Assert.Equal("1234", Ekran.Al(Function() sifre.Text))
        SifreDialogu(sifre, "1234", "ZQ5678")
        Assert.Equal("ZQ5678", Ekran.Al(Function() sifre.Text))
    End Sub

    Private Shared Sub SifreDialogu(sifre As ButtonEdit, eski As String, yeni As String)
        ' The password dialog is modal, so the click is only started. ModalBekle then returns the
        ' open dialog.
        Ekran.Baslat(Sub() sifre.PerformClick(sifre.Properties.Buttons(0)))
        Dim d = Ekran.ModalBekle()
        Assert.NotNull(d)
        Dim kutular = Ekran.Al(Function() Ekran.TumKontroller(d).OfType(Of TextEdit)().ToList())
        ' The first TextEdit found is taken as the old-password box and the second as the new one.
        Ekran.Yaz(kutular(0), eski)
        Ekran.Yaz(kutular(1), yeni)
        Ekran.DugmeyeBas(d, "OK")
        Ekran.Bekle()
    End Sub

    <Fact>
    Public Sub TestPostasiYazilanSunucuyaGider()
        ' The port falls between 2600 and 3599 and depends on the process id; for example, id
        ' 12345 gives 2600 + 345 = 2945.
        Dim port = 2600 + Process.GetCurrentProcess().Id Mod 1000
        Dim cikti = IO.Path.GetTempFileName()
        ' The shell's exec replaces sh with python3 running aiosmtpd (-n, listening on -l). Kill
        ' therefore stops the server itself, and -u writes received mail to the output file
        ' without buffering.
        Dim sunucu = Process.Start(New ProcessStartInfo("/bin/sh", "-c ""exec /usr/bin/python3 -u -m aiosmtpd -n -l 127.0.0.1:" & port & " > " & cikti & " 2>&1""") With {.UseShellExecute = False})
        Try
            ' The server needs time to start listening before the test mail connects.
            Threading.Thread.Sleep(1500)
            Dim f = Oturum.Ac("FrmProfil")
            Ekran.Yaz(Uye(Of Control)(f, "txtEpostaAd"), "ZQ Deneme")
            Ekran.Yaz(Uye(Of Control)(f, "txtEposta"), "zq@deneme.local")
            Ekran.Yaz(Uye(Of Control)(f, "txtEpostaSifre"), "gizli")
            Ekran.Yaz(Uye(Of Control)(f, "txtHost"), "127.0.0.1")
            Ekran.Yaz(Uye(Of Control)(f, "txtPort"), CStr(port))
            Ekran.Tikla(Uye(Of Control)(f, "btnTest"))
            ' The send can take a while, so the box is awaited for up to 30.
            Assert.Equal("Başarıyla Gönderildi ...", Ekran.Cevapla("OK", 30))
            ' A short pause gives the server time to write the received message to the file before
            ' it is read.
            Threading.Thread.Sleep(500)
            Dim alinan = IO.File.ReadAllText(cikti)
            Assert.Contains("Subject: Test Mail", alinan)
            Assert.Contains("zq@deneme.local", alinan)
        Finally
            sunucu.Kill()
            sunucu.WaitForExit(5000)
            IO.File.Delete(cikti)
        End Try
    End Sub

    ' Job: the test mail asks for each of the e-mail, password, host and port fields before sending.
    <Theory>
    <InlineData("txtEposta", "E-Posta")>
    <InlineData("txtEpostaSifre", "Şifre")>
    <InlineData("txtHost", "Host")>
    <InlineData("txtPort", "Port")>
    Public Sub TestPostasiBosAlaniSorar(alan As String, ad As String)
        Dim f = Oturum.Ac("FrmProfil")
        ' All four fields are filled first. The last pair then sets the field under test back to
        ' empty, so only that field is missing when btnTest is clicked.
        Ekran.AlanlaraYaz(f, "txtEposta", "zq@deneme.local", "txtEpostaSifre", "gizli", "txtHost", "127.0.0.1", "txtPort", "25", alan, "")
        Ekran.Tikla(Uye(Of Control)(f, "btnTest"))
        Assert.Equal("Lütfen " & ad & " Alanını Doldurunuz ...", Ekran.Cevapla("OK"))
    End Sub
End Class
