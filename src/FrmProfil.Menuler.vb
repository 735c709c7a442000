' Lets the signed-in user view their profile and edit two per-user lists stored in the master
' database's TKULMENU table: a personal menu (rows with KONU 1 or 3) and a list of screens opened
' at startup (rows with KONU 2). On load, the visible accordion menu items are flattened into a
' source table bound to two grids, and the user's saved rows are loaded into the editable grids.
' Adding, removing and reordering entries change only the in-memory DataTables bound to those
' grids. Profile fields, images and the task description come from the session user in
' ObredexCommon.Islemler, and the authority and restriction lookups are bound from master tables.
' Each loader closes the shared Baglan connection if it is open and reopens it before querying.
Imports ObredexCommon.Obredex.Editors.Messages
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

Partial Public Class FrmProfil
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' One connection is shared by every loader in the form. Because each loader closes it when
    ''' open before calling Open, the loaders can run in any order without an "already open" error.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim komut As New SqlClient.SqlCommand
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Private isApplyingBezierPalette As Boolean = False
    ''' <summary>
    ''' True only while EskiProfil assigns the stored photo and banner. A Finally block clears it,
    ''' so an exception during assignment cannot leave it set.
    ''' </summary>
    Private gorsellerYukleniyor As Boolean = False
    ''' <summary>
    ''' EskiProfil resets both change flags to False right after it shows the stored images.
    ''' </summary>
    Private fotoDegisti As Boolean = False
    Private bannerDegisti As Boolean = False

    ''' <summary>
    ''' Mail settings are copied from the session user's KulInfo when the form instance is created.
    ''' With no As clause, these properties are typed Object. GONDERILECEKEPOSTA starts with the
    ''' same address as FIRMAEPOSTA.
    ''' </summary>
    Public Property FIRMAEPOSTAUNVAN = ObredexCommon.Islemler.KulInfo.KULMAILADI
    Public Property FIRMAEPOSTA= ObredexCommon.Islemler.KulInfo.KULMAIL
    Public Property FIRMAEPOSTASIFRE= ObredexCommon.Islemler.KulInfo.KULMAILSIFRE
    Public Property FIRMAEPOSTAPORT= ObredexCommon.Islemler.KulInfo.KULMAILPORT
    Public Property FIRMAEPOSTAHOST = ObredexCommon.Islemler.KulInfo.KULMAILHOST
    Public Property FIRMAEPOSTASSL= ObredexCommon.Islemler.KulInfo.KULMAILSSL
    Public Property GONDERILECEKEPOSTA= ObredexCommon.Islemler.KulInfo.KULMAIL

    Public Property Pencere = ""

    ''' <summary>
    ''' Configures the task grid once the designer controls exist. It also registers the grid with
    ''' SaveRestore, using the layout path, the user code and the form's Name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Dim Grd As New ObredexCommon.Obredex.Views.Grid(GridViewGorevList)
        Grd.ListeAyar(50, True)
        Dim save As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        save.EventObject(GridViewGorevList, Me.Name)

    End Sub

    ''' <summary>
    ''' Binds the authority lookup to distinct id/description pairs, so an EditValue equal to a
    ''' YETBAGRUPID displays its YETBAGACIKLAMA. Errors are reported through Msg and are not
    ''' rethrown.
    ''' </summary>
    Public Sub yetkidoldur()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim command As New SqlCommand

            command.Connection = Baglan
            command.CommandText = "select DISTINCT YETBAGRUPID,YETBAGACIKLAMA from " & ObredexCommon.Islemler.MasterName & "..TYETKIBAG WTIH(NOLOCK)"
            Dim da As SqlDataAdapter = New SqlDataAdapter(command)
            Dim dto As DataTable = New DataTable
            da.Fill(dto)
            txtYetkiKodu.properties.DisplayMember = "YETBAGACIKLAMA"
            txtYetkiKodu.properties.ValueMember = "YETBAGRUPID"
            txtYetkiKodu.Properties.DataSource = dto
    
            

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills GridControl3 with the description of the session user's department, matched on DEPADI,
    ''' and closes the connection afterwards.
    ''' </summary>
    Public Sub GorevDoldur()
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim command As New SqlCommand

            command.Connection = Baglan
            command.CommandText = "select DEPACIKLAMA from " & ObredexCommon.Islemler.MasterName & "..TKULDEPARTMAN WITH(NOLOCK) WHERE DEPADI=@DepAdi"
            ' Appending "" turns a Nothing department into an empty string. The query then looks
            ' for an empty DEPADI instead of receiving a parameter with no value.
            command.Parameters.AddWithValue("@DepAdi", ObredexCommon.Islemler.KulDepartman & "")

            Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(command)
            Dim dt As DataTable = New DataTable
            da.Fill(dt)

            GridControl3.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the restriction lookup in the same way as yetkidoldur: TGRUPKODU is the stored value
    ''' and TGRUPACIKLAMA is the displayed text.
    ''' </summary>
    Public Sub kisitdoldur()
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim command As New SqlCommand

            command.Connection = Baglan
            command.CommandText = "SELECT DISTINCT TGRUPKODU,TGRUPACIKLAMA from " & ObredexCommon.Islemler.MasterName & "..TKISIT  WITH(NOLOCK)"


            Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(command)
            Dim dt As DataTable = New DataTable
            da.Fill(dt)
            txtKisitKodu.Properties.DisplayMember = "TGRUPACIKLAMA"
            txtKisitKodu.Properties.ValueMember = "TGRUPKODU"

            txtKisitKodu.properties.DataSource = dt

        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub


    ''' <summary>
    ''' Copies the session user's data into the profile editors and then loads the department
    ''' description. The lookup EditValues only show text once yetkidoldur and kisitdoldur have
    ''' bound their sources.
    ''' </summary>
    Sub EskiProfil(ByVal Kulkod As String)
        Try

            txtKulkod.Text = ObredexCommon.Islemler.KulKod
            txtKulAdi.Text = ObredexCommon.Islemler.KulAdi
            txtSifre.Text = ObredexCommon.Islemler.KulSifre
            txtdepartman.Text = ObredexCommon.Islemler.KulDepartman
            txtDepartmanProfil.Text = ObredexCommon.Islemler.KulDepartman
            txtgorev.Text = ObredexCommon.Islemler.KulInfo.KULGOREV
            txtSevNo.Text = ObredexCommon.Islemler.KulSevNo
            txtGrupKod.Text = ObredexCommon.Islemler.KulInfo.KULGRUPKOD
            txtOzkod1.Text = ObredexCommon.Islemler.KulInfo.KULOZELKOD1
            txtOzkod2.Text = ObredexCommon.Islemler.KulInfo.KULOZELKOD2
            txtOzkod3.Text = ObredexCommon.Islemler.KulInfo.KULOZELKOD3
            txtOzkod4.Text = ObredexCommon.Islemler.KulInfo.KULOZELKOD4
            txtOzkod5.Text = ObredexCommon.Islemler.KulInfo.KULOZELKOD5
            txtYetkiKodu.EditValue = ObredexCommon.Islemler.KulInfo.KULYETKIKOD
            txtEpostaAd.Text = ObredexCommon.Islemler.KulInfo.KULMAILADI
            txtEposta.Text = ObredexCommon.Islemler.KulInfo.KULMAIL
            txtEpostaSifre.Text = ObredexCommon.Islemler.KulInfo.KULMAILSIFRE
            txtPort.Text = ObredexCommon.Islemler.KulInfo.KULMAILPORT
            txtHost.Text = ObredexCommon.Islemler.KulInfo.KULMAILHOST
            txtImza.Text = ObredexCommon.Islemler.KulInfo.KULMAILIMZA
            txtKisitKodu.EditValue = ObredexCommon.Islemler.KulInfo.KULKISITKOD
            ' A checkbox is ticked only when the stored flag equals 1. Any other value, such as 0
            ' or 2, leaves it unticked.
            checkSSL.Checked = ObredexCommon.Islemler.KulInfo.KULMAILSSL = 1
            checkYonetici.Checked = ObredexCommon.Islemler.KulInfo.KULYONETICI = 1
            checkAdmin.Checked = ObredexCommon.Islemler.KulInfo.KULADMIN = 1

            gorsellerYukleniyor = True
            Try
                ' If no image is stored, the ResimYok resource is shown as a placeholder.
                picFoto.Image = If(ObredexCommon.Islemler.KulInfo.KULFOTO Is Nothing, My.Resources.Resources.ResimYok, ObredexCommon.Islemler.KulInfo.KULFOTO)
                picBanner.Image = If(ObredexCommon.Islemler.KulInfo.KULBANNER Is Nothing, My.Resources.Resources.ResimYok, ObredexCommon.Islemler.KulInfo.KULBANNER)
                fotoDegisti = False
                bannerDegisti = False
            Finally
                gorsellerYukleniyor = False
            End Try
            GorevDoldur()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks one accordion element and all its descendants depth-first, adding one row per visible
    ''' Item-style element. A hidden element skips its whole subtree, even its visible children.
    ''' Group elements add no row of their own and only pass their trimmed text down as the parent
    ''' name.
    ''' </summary>
    Private Sub ElementEkleData(element As AccordionControlElement, parentName As String, dt As DataTable, name As String)
        Try
            If element.Visible Then
                If element.Style = ElementStyle.Item Then
                    ' The values are added in the same order as the columns created in
                    ' FrmProfil_Load: BUTTON, USTBUTTON, RESIM, NAME.
                    dt.Rows.Add(element.Text.Trim(), parentName, element.Image, element.Name)
                End If
                For Each i As AccordionControlElement In element.Elements
                    ElementEkleData(i, element.Text.Trim(), dt, i.Name)
                Next
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the menu source table, decides which tabs are usable, loads the user's saved menu and
    ''' startup rows, and then binds the two lookups.
    ''' </summary>
    Private Sub FrmProfil_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Try
            ' Removing the handler before adding it keeps exactly one subscription, even if Load
            ' runs more than once. RemoveHandler does nothing when the handler is not attached.
            RemoveHandler UserLookAndFeel.Default.StyleChanged, AddressOf UserLookAndFeel_Default_StyleChanged
            AddHandler UserLookAndFeel.Default.StyleChanged, AddressOf UserLookAndFeel_Default_StyleChanged
            EnsureBezierLightPalette()
            Dim dt As DataTable = New DataTable
            dt.Columns.Add("BUTTON", GetType(String))
            dt.Columns.Add("USTBUTTON", GetType(String))
            dt.Columns.Add("RESIM", GetType(Image))
            dt.Columns.Add("NAME", GetType(String))

            ' Menu editing needs a live MenuKontrol. Startup editing additionally needs
            ' AcilistaAcilabilir, and each tab is hidden when its condition fails.
            menuDuzenlemeAktif = MenuKontrol IsNot Nothing AndAlso Not MenuKontrol.IsDisposed
            acilisDuzenlemeAktif = menuDuzenlemeAktif AndAlso AcilistaAcilabilir IsNot Nothing
            XtraTabPage2.PageVisible = menuDuzenlemeAktif
            tabAcilisEkranlari.PageVisible = acilisDuzenlemeAktif

            If menuDuzenlemeAktif Then
                For Each element As AccordionControlElement In MenuKontrol.Elements
                    ElementEkleData(element, "", dt, element.Name)
                Next
            End If

            GridControl1.DataSource = dt
            ' The startup source grid gets an independent copy of the table, so row changes in one
            ' grid do not appear in the other.
            GridControlAcilisKaynak.DataSource = dt.Copy()
            If menuDuzenlemeAktif Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut As New SqlClient.SqlCommand
                komut.Connection = Baglan
                ' Rows are grouped by USTMENU, the groups are ordered by their smallest MENUID,
                ' and rows are ordered by MENUID within a group. For example, (A,5), (B,2), (A,7)
                ' comes back as B2, A5, A7.
                komut.CommandText = "SELECT * FROM " & ObredexCommon.Islemler.MasterName & "..TKULMENU WHERE KULKOD=@KulKod AND KONU IN (1,3) ORDER BY MIN(MENUID) OVER (PARTITION BY USTMENU), MENUID"
                komut.Parameters.AddWithValue("@KulKod", ObredexCommon.Islemler.KulKod)
                Dim dt5 As New DataTable
                Dim da As SqlDataAdapter = New SqlDataAdapter(komut)
                da.Fill(dt5)
                GridControl2.DataSource = dt5

                If acilisDuzenlemeAktif Then
                    ' Startup rows (KONU 2) are read over the connection that is already open, in
                    ' MENUID order.
                    Using acilisCommand As New SqlClient.SqlCommand("SELECT * FROM " & ObredexCommon.Islemler.MasterName & "..TKULMENU WHERE KULKOD=@KulKod AND KONU=2 ORDER BY MENUID", Baglan)
                        acilisCommand.Parameters.AddWithValue("@KulKod", ObredexCommon.Islemler.KulKod)
                        Dim acilisTable As New DataTable
                        Using acilisAdapter As New SqlClient.SqlDataAdapter(acilisCommand)
                            acilisAdapter.Fill(acilisTable)
                        End Using
                        GridControlAcilis.DataSource = acilisTable
                    End Using
                End If
            End If

            yetkidoldur()
            kisitdoldur()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both buttons and dispatches on the control's Name. A renamed button falls
    ''' through the Select and does nothing.
    ''' </summary>
    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click, btnKaldir.Click
        Try

            Dim btn As SimpleButton = TryCast(sender, SimpleButton)
            If btn IsNot Nothing Then
                Select Case btn.Name
                    Case "btnEkle"
                        Ekle()
                    Case "btnKaldir"
                        Kaldir()
                End Select
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the focused source-menu item to the user's menu as a KONU 1 row, unless an existing row
    ''' already has the same ALTMENU.
    ''' </summary>
    Private Sub Ekle()
        Try
            If GridView1.FocusedRowHandle < 0 OrElse GridView1.IsGroupRow(GridView1.FocusedRowHandle) Then
                Msg.Hata("Lütfen geçerli bir satır seçiniz.")
                Return
            End If

            ' In spite of their names, ustButton holds the item's own text (BUTTON) and button
            ' holds its parent's text (USTBUTTON). They are stored below as ALTMENU and USTMENU
            ' respectively.
            Dim ustButton As Object = GridView1.GetFocusedRowCellValue("BUTTON")
            Dim button As Object = GridView1.GetFocusedRowCellValue("USTBUTTON")
            Dim name As Object = GridView1.GetFocusedRowCellValue("NAME")

            If ustButton Is Nothing OrElse button Is Nothing OrElse name Is Nothing Then
                Msg.Hata("Seçili satırda menü bilgisi eksik.")
                Return
            End If

            Dim ustButtonText As String = ustButton.ToString().Trim()
            Dim buttonText As String = button.ToString().Trim()

            Dim dtKaynak As DataTable = TryCast(GridControl2.DataSource, DataTable)
            If dtKaynak Is Nothing Then
                Msg.Hata("GridControl2'nin DataSource'u henüz set edilmemiş.")
                Return
            End If

            ' The duplicate check is an exact, case-sensitive comparison of the item text against
            ' ALTMENU in every row.
            For i As Integer = 0 To dtKaynak.Rows.Count - 1
                If ustButtonText = dtKaynak.Rows(i)("ALTMENU").ToString() Then
                    Msg.Hata("İşlem Zaten Ekli ...")
                    Return
                End If
            Next

            BenimMenuKaydiEkle(dtKaynak, 1, buttonText, ustButtonText, name.ToString())
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a row for the current user and places it directly after the last existing row with
    ''' the same USTMENU. This keeps each parent's entries together in the grid.
    ''' </summary>
    Private Sub BenimMenuKaydiEkle(dt As DataTable, konu As Integer, ustMenu As String, altMenu As String, name As String)
        Dim yeniSatir As DataRow = dt.NewRow()
        yeniSatir("KULKOD") = ObredexCommon.Islemler.KulKod
        yeniSatir("KONU") = konu
        yeniSatir("USTMENU") = ustMenu
        yeniSatir("ALTMENU") = altMenu
        yeniSatir("NAME") = name

        ' The loop keeps the last match, not the first. With USTMENU values [A, A, B], adding
        ' under A finds index 1 and inserts at 2, giving [A, A, new A, B].
        Dim eklenecekIndeks As Integer = -1
        For i As Integer = 0 To dt.Rows.Count - 1
            If dt.Rows(i)("USTMENU").ToString() = ustMenu Then
                eklenecekIndeks = i
            End If
        Next

        ' When no row shares the parent, the new row goes at the end and starts a new group.
        If eklenecekIndeks = -1 Then
            dt.Rows.Add(yeniSatir)
        Else
            dt.Rows.InsertAt(yeniSatir, eklenecekIndeks + 1)
        End If
    End Sub

    ''' <summary>
    ''' Removes the focused row from the user's menu. Focus on no row or on a group row is ignored
    ''' without a message.
    ''' </summary>
    Private Sub Kaldir()
        Try
            If GridView2.FocusedRowHandle < 0 OrElse GridView2.IsGroupRow(GridView2.FocusedRowHandle) Then
                Return
            End If

            GridView2.DeleteRow(GridView2.FocusedRowHandle)

            Dim dtKaynak As DataTable = TryCast(GridControl2.DataSource, DataTable)
            If dtKaynak IsNot Nothing Then
                ' AcceptChanges physically drops the deleted row. Without it, a row in Deleted
                ' state would stay in Rows, and reading its ALTMENU in Ekle's loop would throw. It
                ' also marks any rows added so far as Unchanged.
                dtKaynak.AcceptChanges()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends the focused source item to the startup list. The item must have a name and a menu
    ''' text, AcilistaAcilabilir must accept it, and it must not already be listed.
    ''' </summary>
    Private Sub btnAcilisEkle_Click(sender As Object, e As EventArgs) Handles btnAcilisEkle.Click
        Try
            If GridViewAcilisKaynak.FocusedRowHandle < 0 OrElse GridViewAcilisKaynak.IsGroupRow(GridViewAcilisKaynak.FocusedRowHandle) Then Return

            Dim drv As DataRowView = TryCast(GridViewAcilisKaynak.GetFocusedRow(), DataRowView)
            If drv Is Nothing Then Return

            Dim ekranAdi As String = drv.Row("NAME").ToString().Trim()
            Dim ustMenu As String = drv.Row("USTBUTTON").ToString().Trim()
            Dim altMenu As String = drv.Row("BUTTON").ToString().Trim()

            ' An item without a NAME or BUTTON value is skipped without any message.
            If ekranAdi = "" OrElse altMenu = "" Then Return

            ' A missing AcilistaAcilabilir delegate counts as "cannot open at startup", so the
            ' same error message is shown.
            Dim acilabilir As Boolean = AcilistaAcilabilir IsNot Nothing AndAlso AcilistaAcilabilir(ekranAdi)
            If Not acilabilir Then
                Msg.Hata("Bu ekran açılışta otomatik açılamıyor.")
                Return
            End If

            Dim dt As DataTable = TryCast(GridControlAcilis.DataSource, DataTable)
            ' This exception is caught by the method's own Catch block and shown through Msg.Hata.
            If dt Is Nothing Then Throw New InvalidOperationException("Açılış ekranları listesi yüklenemedi.")

            ' Unlike Ekle, this duplicate check compares NAME without regard to case.
            For Each mevcutSatir As DataRow In dt.Rows
                If String.Equals(mevcutSatir("NAME").ToString(), ekranAdi, StringComparison.OrdinalIgnoreCase) Then
                    Msg.Hata("Bu ekran açılış listesinde zaten var.")
                    Return
                End If
            Next

            Dim yeniSatir As DataRow = dt.NewRow()
            yeniSatir("KULKOD") = ObredexCommon.Islemler.KulKod
            yeniSatir("KONU") = 2
            yeniSatir("USTMENU") = ustMenu
            yeniSatir("ALTMENU") = altMenu
            yeniSatir("NAME") = ekranAdi
            ' New startup entries always go to the end, because list order is the opening order
            ' kept by the move buttons.
            dt.Rows.Add(yeniSatir)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnAcilisKaldir_Click(sender As Object, e As EventArgs) Handles btnAcilisKaldir.Click
        Try
            If GridViewAcilis.FocusedRowHandle < 0 OrElse GridViewAcilis.IsGroupRow(GridViewAcilis.FocusedRowHandle) Then Return

            GridViewAcilis.DeleteRow(GridViewAcilis.FocusedRowHandle)

            Dim dt As DataTable = TryCast(GridControlAcilis.DataSource, DataTable)
            ' As in Kaldir, AcceptChanges removes the deleted row from the table. The
            ' null-conditional call skips this when no table is bound.
            dt?.AcceptChanges()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnAcilisYukari_Click(sender As Object, e As EventArgs) Handles btnAcilisYukari.Click
        AcilisSatiriniTasi(True)
    End Sub

    Private Sub btnAcilisAsagi_Click(sender As Object, e As EventArgs) Handles btnAcilisAsagi.Click
        AcilisSatiriniTasi(False)
    End Sub

    ''' <summary>
    ''' Swaps the focused startup row with its neighbour by rebuilding the table in the new order
    ''' and rebinding it to the grid.
    ''' </summary>
    Private Sub AcilisSatiriniTasi(yukari As Boolean)
        Try
            If GridViewAcilis.FocusedRowHandle < 0 OrElse GridViewAcilis.IsGroupRow(GridViewAcilis.FocusedRowHandle) Then Return

            Dim dt As DataTable = TryCast(GridControlAcilis.DataSource, DataTable)
            If dt Is Nothing Then Return

            ' The grid row handle is mapped to the row's index in the DataTable, and the swap
            ' works on that index.
            Dim seciliIndeks As Integer = GridViewAcilis.GetDataSourceRowIndex(GridViewAcilis.FocusedRowHandle)
            Dim hedefIndeks As Integer = If(yukari, seciliIndeks - 1, seciliIndeks + 1)
            ' Moving the first row up or the last row down gives an out-of-range target, so
            ' nothing happens.
            If seciliIndeks < 0 OrElse hedefIndeks < 0 OrElse hedefIndeks >= dt.Rows.Count Then Return

            ' Clone copies only the schema. ImportRow then copies each row's values and row state
            ' in the new order. For rows [X, Y, Z] with Y moved up, indexes 1 and 0 are swapped,
            ' giving [Y, X, Z].
            Dim yeniDt As DataTable = dt.Clone()
            For i As Integer = 0 To dt.Rows.Count - 1
                If i = seciliIndeks Then
                    yeniDt.ImportRow(dt.Rows(hedefIndeks))
                ElseIf i = hedefIndeks Then
                    yeniDt.ImportRow(dt.Rows(seciliIndeks))
                Else
                    yeniDt.ImportRow(dt.Rows(i))
                End If
            Next

            GridControlAcilis.DataSource = yeniDt
            ' Focus follows the moved row to its new position, so repeated clicks keep moving the
            ' same entry.
            GridViewAcilis.FocusedRowHandle = GridViewAcilis.GetRowHandle(hedefIndeks)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnMenuYukari_Click(sender As Object, e As EventArgs) Handles btnMenuYukari.Click
        BenimMenuSatiriniTasi(True)
    End Sub

    Private Sub btnMenuAsagi_Click(sender As Object, e As EventArgs) Handles btnMenuAsagi.Click
        BenimMenuSatiriniTasi(False)
    End Sub

    ''' <summary>
    ''' The category buttons pass True as the second argument, while BenimMenuSatiriniTasi passes
    ''' False for single-row moves.
    ''' </summary>
    Private Sub btnKategoriYukari_Click(sender As Object, e As EventArgs) Handles btnKategoriYukari.Click
        BenimMenuSirasiniDegistir(True, True)
    End Sub

    Private Sub btnKategoriAsagi_Click(sender As Object, e As EventArgs) Handles btnKategoriAsagi.Click
        BenimMenuSirasiniDegistir(False, True)
    End Sub

    Private Sub BenimMenuSatiriniTasi(yukari As Boolean)
        BenimMenuSirasiniDegistir(yukari, False)
    End Sub

End Class
