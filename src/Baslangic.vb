Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>The start: fills the session from the settings, then runs the main window.</summary>
Public Module Baslangic

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' When OturumAc throws (server unreachable, wrong code or password, a bad path), the
        ' message is shown and Main returns without running the menu. FrmAnaMenu depends on
        ' Islemler.Command and KulKod being set by a successful OturumAc.
        Try
            OturumAc()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AllaRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Application.Run(New FrmAnaMenu)
    End Sub

    ''' <summary>
    ''' Opens the shared connection to the company database and loads the settings' user from the
    ''' master user table, then applies the user's saved skin. An unreachable server or a wrong code
    ''' or password throws.
    ''' </summary>
    Public Sub OturumAc()
        Dim ayar = My.Settings
        Islemler.ApplicationName = "AllaRex"
        Islemler.MasterName = ayar.MasterName
        Islemler.SirketName = ayar.SirketName
        ' GetFullPath turns a relative path from the settings into a full path based on the
        ' current directory. CreateDirectory does nothing when the folder already exists.
        Islemler.LayoutPath = IO.Path.GetFullPath(ayar.LayoutPath)
        Islemler.Path.DizaynPath = IO.Path.GetFullPath(ayar.DizaynPath)
        IO.Directory.CreateDirectory(Islemler.LayoutPath)
        IO.Directory.CreateDirectory(Islemler.Path.DizaynPath)
        Obredex.Views.DovizKurlari.Adres = ayar.DovizKurlariAdres
        ' The settings' connection string is kept except its database, which is set to the company
        ' name. Company tables can be named directly, while master tables are reached through the
        ' MasterName prefix.
        Dim baglanti As New SqlConnection(New SqlConnectionStringBuilder(ayar.Baglanti) With {.InitialCatalog = ayar.SirketName}.ConnectionString)
        baglanti.Open()
        ' The opened connection is never closed here. It stays open through Islemler.Command, and
        ' FrmAnaMenu_Shown runs its start-up query on it.
        Islemler.Command = New SqlCommand With {.Connection = baglanti}
        Dim kullanici As New DataTable
        Using da As New SqlDataAdapter("SELECT * FROM " & ayar.MasterName & "..TKULDETAY WHERE KULKOD=@KulKod AND KULSIFRE=@Sifre", baglanti)
            da.SelectCommand.Parameters.AddWithValue("@KulKod", ayar.KulKod)
            da.SelectCommand.Parameters.AddWithValue("@Sifre", ayar.KulSifre)
            da.Fill(kullanici)
        End Using
        ' No row means the code and password pair matched no user.
        If kullanici.Rows.Count = 0 Then Throw New ApplicationException("Kullanıcı kodu veya şifre hatalı ...")
        Islemler.KulInfo = New KullaniciBilgileri(kullanici.Rows(0))
        With Islemler.KulInfo
            Islemler.KulKod = .KULKOD
            Islemler.KulAdi = .KULADI
            Islemler.KulSifre = .KULSIFRE
            Islemler.KulDepartman = .KULDEPARTMAN
            Islemler.KulSevNo = .KULSEVNO
            ' An empty theme leaves the current skin in place.
            If .KULTEMA <> "" Then DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(.KULTEMA)
        End With
        ' DtKullanicilar holds the code and name of every user, ordered by code.
        Islemler.DtKullanicilar = New DataTable
        Using da As New SqlDataAdapter("SELECT KULKOD, KULADI FROM " & ayar.MasterName & "..TKULDETAY ORDER BY KULKOD", baglanti)
            da.Fill(Islemler.DtKullanicilar)
        End Using
    End Sub
End Module
