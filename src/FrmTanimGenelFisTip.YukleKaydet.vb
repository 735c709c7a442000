' Loads and saves the general voucher-type definitions of one module at a time. The constructor
' stores the module value in Mdl, selects that module's tab, fills its grid from the module's
' table in the master database and binds fixed id/name lookup tables to its editors. The save
' handler maps the same module value to a grid view and table name, then rewrites that table from
' the grid's rows inside one transaction. The Load handler applies a list setting to the same
' grid. All three branch on Mdl, so the module-to-view-to-table mapping must be kept the same in
' each Select Case.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Obredex.Enums

Partial Public Class FrmTanimGenelFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shared connection taken from Islemler.Command; the constructor and the save handler both
    ''' close it if it is open and then reopen it, and neither closes it afterwards, so it stays
    ''' open while the form is in use.
    ''' </summary>
    Private Baglan As SqlConnection = Islemler.Command.Connection
    Private Msg As New ObredexCommon.Obredex.Editors.Messages
    ''' <summary>
    ''' Built from Islemler.LayoutPath and Islemler.KulKod; each module case in the constructor
    ''' passes its own grid view and the form name to EventObject, so only the active module's view
    ''' is registered.
    ''' </summary>
    Private Grid As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
    ''' <summary>
    ''' FModul decides the tab, grid, title, query and lookups; Mdl is set first because the Select
    ''' Case below and both event handlers read it. A module value with no matching Case leaves
    ''' every grid empty and the title unchanged.
    ''' </summary>
    Public Sub New(ByVal FModul As ObredexCommon.Obredex.Enums.Moduller)
        MyBase.New
        InitializeComponent()
        Mdl = FModul
      
        ' Turning off auto width and allowing resizing lets columns keep their own widths and
        ' scroll horizontally; the same two settings are applied to each of the eleven views the
        ' module cases use.
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsCustomization.AllowColumnResizing = True

        GridView2.OptionsView.ColumnAutoWidth = False
        GridView2.OptionsCustomization.AllowColumnResizing = True

        GridView3.OptionsView.ColumnAutoWidth = False
        GridView3.OptionsCustomization.AllowColumnResizing = True

        GridView4.OptionsView.ColumnAutoWidth = False
        GridView4.OptionsCustomization.AllowColumnResizing = True

        GridView5.OptionsView.ColumnAutoWidth = False
        GridView5.OptionsCustomization.AllowColumnResizing = True

        GridView6.OptionsView.ColumnAutoWidth = False
        GridView6.OptionsCustomization.AllowColumnResizing = True

        GridView7.OptionsView.ColumnAutoWidth = False
        GridView7.OptionsCustomization.AllowColumnResizing = True

        GridView9.OptionsView.ColumnAutoWidth = False
        GridView9.OptionsCustomization.AllowColumnResizing = True

        GridView10.OptionsView.ColumnAutoWidth = False
        GridView10.OptionsCustomization.AllowColumnResizing = True

        GridView11.OptionsView.ColumnAutoWidth = False
        GridView11.OptionsCustomization.AllowColumnResizing = True

        GridView13.OptionsView.ColumnAutoWidth = False
        GridView13.OptionsCustomization.AllowColumnResizing = True

        ' Calling Open on an already-open SqlConnection throws InvalidOperationException, so it is
        ' closed first; this guarantees a fresh open whatever state another form left it in.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()

        Dim cmd As New SqlCommand
        cmd.Connection = Baglan

        ' One command, adapter and table are shared by every case; only one case runs, so dt is
        ' filled once and bound to exactly one grid. Because the connection is already open, Fill
        ' leaves it open.
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        With Me
            ' Each case follows the same order: select the tab, register the view with Grid, set
            ' the title, run the module's SELECT, bind the result, then build the lookup tables
            ' for that module's editors.
            Select Case Mdl
                Case Obredex.Enums.Moduller.Stok
                    .XtraTabControl1.SelectedTabPage = tabStk
                    .Grid.EventObject(.GridView1, .Name)

                    .Text = "Stok Fiş Tip Tanımları"
                    ' 12/11/2020-Stok Fiş Tip tanımlarında STKGENFTKAYONC kolonu eksikti. Eklendi.
                    ' 31122020-stok fiş tipteki stkgenftkod lar 10 karakterlik numara sistemine geçme sebebiniyle gridde kolon olarak göstermek için geçici olarak kod kullanılmaya başlandı
                    cmd.CommandText = "select STKGENFTNO, STKGENFTKOD, STKGENFTACIKLAMA, STKGENFTKAYONC, cast(STKGENFTOZELFIS as bit) STKGENFTOZELFIS, cast(STKGENFTDEPO as bit) STKGENFTDEPO, cast(STKGENFTIADE as bit) STKGENFTIADE, STKGENFTTIP, cast(STKGENFTMUH as bit) STKGENFTMUH from " & Islemler.MasterName & "..STKGENFISTIP With(Nolock) ORDER BY STKGENFTNO ASC "
                    ' The cast(... as bit) columns come back as Boolean, so the grid shows them as
                    ' check boxes; the save handler turns those Booleans back into 1 or 0, and the
                    ' aliases keep the original column names so the same names can be reused for
                    ' the INSERT.
                    da.Fill(dt)
                    .GridControl1.DataSource = dt


                    '--- Stok için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    ' Lookup source for the editor: id is the stored value and name is the shown
                    ' text, so a grid value that matches no id (for example 3 here) has no text to
                    ' show.
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Alış/Giriş")
                    dtIslem.Rows.Add(2, "2-Satış/Çıkış")

                    ' DataSource is assigned before ValueMember and DisplayMember so both member
                    ' names refer to columns of this table.
                    .secstkislemtipi.DataSource = dtIslem
                    .secstkislemtipi.ValueMember = "id"
                    .secstkislemtipi.DisplayMember = "name"


                Case Obredex.Enums.Moduller.Cari
                    .XtraTabControl1.SelectedTabPage = .tabCari
                    .Grid.EventObject(.GridView2, .Name)

                    .Text = "Cari Fiş Tip Tanımları"
                    ' 12/11/2020-Cari Fiş Tip tanımlarında CARGENFTKAYONC kolonu eksikti. Eklendi.
                    cmd.CommandText = "select CARGENFTNO, CARGENFTKOD, CARGENFTACIKLAMA, CARGENFTKAYONC, CAST(CARGENFTOZELFIS AS bit) CARGENFTOZELFIS, CAST(CARGENFTKARSI AS bit) CARGENFTKARSI, CAST(CARGENFTMUH AS bit) CARGENFTMUH from " & Islemler.MasterName & "..CARGENFISTIP With(Nolock) ORDER BY CARGENFTNO "

                    ' Unlike most cases, Cari builds no lookup tables; its grid shows only the
                    ' selected columns and check boxes.
                    da.Fill(dt)
                    .GridControl2.DataSource = dt

                Case Obredex.Enums.Moduller.Fatura
                    .XtraTabControl1.SelectedTabPage = .tabFatura
                    .Grid.EventObject(.GridView3, .Name)

                    .Text = "Fatura Fiş Tip Tanımları"
                    ' 17/11/2020-Fatura Fiş Tip tanımlarında FATGENFTKAYONC,FATGENFTKARSI kolonu eksikti. Eklendi.
                    cmd.CommandText = "select FATGENFTNO, FATGENFTKOD, FATGENFTACIKLAMA, FATGENFTKAYONC, cast(FATGENFTIADE as bit) FATGENFTIADE, FATGENFTTIP, " & vbNewLine &
                                      "cast(FATGENFTSTK as bit) FATGENFTSTK, cast(FATGENFTCAR as bit) FATGENFTCAR, cast(FATGENFTMUH as bit) FATGENFTMUH, cast(FATGENFTKAS as bit) FATGENFTKAS," & vbNewLine &
                                      "cast(FATGENFTBAN as bit)FATGENFTBAN from " & Islemler.MasterName & "..FATGENFISTIP With(Nolock)"
                    ' This query has no ORDER BY, unlike the Stok and Cari queries, so rows appear
                    ' in whatever order the server returns them, and the save writes them back in
                    ' that order.
                    da.Fill(dt)
                    .GridControl3.DataSource = dt

                    '--- Fatura için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Alış/Giriş")
                    dtIslem.Rows.Add(2, "2-Satış/Çıkış")

                    .secfatislemtipi.DataSource = dtIslem
                    .secfatislemtipi.ValueMember = "id"
                    .secfatislemtipi.DisplayMember = "name"

                Case Obredex.Enums.Moduller.Muhasebe
                    .XtraTabControl1.SelectedTabPage = .tabMuhasebe
                    .Grid.EventObject(.GridView4, .Name)

                    .Text = "Muhasebe Fiş Tip Tanımları"
                    ' 15/12/2020-Muhasebe Fiş Tip tanımlarında MUHGENFTACIKLAMA kolonu eksikti. Eklendi.
                    cmd.CommandText = "select MUHGENFTNO, MUHGENFTKOD, MUHGENFTACIKLAMA, MUHGENFTKAYONC, cast(MUHGENFTOZELFIS as bit) MUHGENFTOZELFIS, MUHGENFTTIP," & vbNewLine &
                                      "cast(MUHGENFTFRSFIS as bit) MUHGENFTFRSFIS from " & Islemler.MasterName & "..MUHGENFISTIP With(Nolock)"
                    da.Fill(dt)
                    .GridControl4.DataSource = dt

                    '--- Muhasebe için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    ' Muhasebe numbers its transaction kinds 1 Mahsup, 2 Tahsil, 3 Tediye, while
                    ' Kasa below uses 1 Tahsil, 2 Tediye, 3 Mahsup, so each module's list has to
                    ' stay exactly as it is and cannot be copied from another module.
                    dtIslem.Rows.Add(1, "1-Mahsup")
                    dtIslem.Rows.Add(2, "2-Tahsil")
                    dtIslem.Rows.Add(3, "3-Tediye")

                    .secmuhfistipi.DataSource = dtIslem
                    .secmuhfistipi.ValueMember = "id"
                    .secmuhfistipi.DisplayMember = "name"

                    '---- Muhasebe için tfrs fiş ayarı
                    Dim dttfrs As New DataTable
                    dttfrs.Columns.Add("id", GetType(Integer))
                    dttfrs.Columns.Add("name", GetType(String))
                    ' This list starts at 0, so 0 is a real choice (VUK) and not an empty value.
                    dttfrs.Rows.Add(0, "0-VUK")
                    dttfrs.Rows.Add(1, "1-TFRS")

                    .sectfrsfis.DataSource = dttfrs
                    .sectfrsfis.ValueMember = "id"
                    .sectfrsfis.DisplayMember = "name"

                Case Obredex.Enums.Moduller.CekSenet
                    .XtraTabControl1.SelectedTabPage = .tabCekSenet
                    .Grid.EventObject(.GridView5, .Name)

                    .Text = "Cek/Senet Fiş Tip Tanımları"
                    cmd.CommandText = "select CSNGENFTNO, CSNGENFTKOD, CSNGENFTACIKLAMA, CSNGENFTKAYONC, CSNGENFTGCTIP, CSNGENFTCSTIP, CSNGENFTFMTIP," & vbNewLine &
                                      "cast(CSNGENFTCAR as bit) CSNGENFTCAR, cast(CSNGENFTMUH as bit) CSNGENFTMUH, cast(CSNGENFTKAS as bit) CSNGENFTKAS, cast(CSNGENFTBAN as bit) CSNGENFTBAN " & vbNewLine &
                                      "from " & Islemler.MasterName & "..CSNGENFISTIP With(Nolock)"
                    ' Cek/Senet has three separate lookup sources: five transaction kinds, two
                    ' instrument kinds and two party kinds, each with its own id range.
                    da.Fill(dt)
                    .GridControl5.DataSource = dt

                    '--- Cek/Senet için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Giriş")
                    dtIslem.Rows.Add(2, "2-Çıkış")
                    dtIslem.Rows.Add(3, "3-Çıkış İade")
                    dtIslem.Rows.Add(4, "4-Giriş İade")
                    dtIslem.Rows.Add(5, "5-Kapama")

                    .seccsnislemtipi.DataSource = dtIslem
                    .seccsnislemtipi.ValueMember = "id"
                    .seccsnislemtipi.DisplayMember = "name"


                    '--- Cek/Senet için çek senet tip
                    Dim dtTip As New DataTable
                    dtTip.Columns.Add("id", GetType(Integer))
                    dtTip.Columns.Add("name", GetType(String))
                    dtTip.Rows.Add(1, "1-Çek")
                    dtTip.Rows.Add(2, "2-Senet")

                    .seccsncstip.DataSource = dtTip
                    .seccsncstip.ValueMember = "id"
                    .seccsncstip.DisplayMember = "name"

                    '--- Cek/Senet için müşteri/firma tipi
                    Dim dtFMTip As New DataTable
                    dtFMTip.Columns.Add("id", GetType(Integer))
                    dtFMTip.Columns.Add("name", GetType(String))
                    dtFMTip.Rows.Add(1, "1-Müşteri")
                    dtFMTip.Rows.Add(2, "2-Firma")

                    .seccsnmftip.DataSource = dtFMTip
                    .seccsnmftip.ValueMember = "id"
                    .seccsnmftip.DisplayMember = "name"

                Case Obredex.Enums.Moduller.Irsaliye
                    .XtraTabControl1.SelectedTabPage = .tabIrsaliye
                    .Grid.EventObject(.GridView6, .Name)

                    .Text = "İrsaliye Fiş Tip Tanımları"
                    ' 17/11/2020-Irsaliye Fiş Tip tanımlarında IRSGENFTKAYONC kolonu eksikti. Eklendi.
                    cmd.CommandText = "select IRSGENFTNO, IRSGENFTKOD, IRSGENFTACIKLAMA, IRSGENFTKAYONC, cast(IRSGENFTIADE as bit) IRSGENFTIADE, IRSGENFTTIP, cast(IRSGENFTSTK as bit) IRSGENFTSTK from " & Islemler.MasterName & "..IRSGENFISTIP With(Nolock)"
                    da.Fill(dt)
                    .GridControl6.DataSource = dt


                    '--- Irsaliye için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Alış/Giriş")
                    dtIslem.Rows.Add(2, "2-Satış/Çıkış")

                    .secirsislemtipi.DataSource = dtIslem
                    .secirsislemtipi.ValueMember = "id"
                    .secirsislemtipi.DisplayMember = "name"

                Case Obredex.Enums.Moduller.Uretim
                    .XtraTabControl1.SelectedTabPage = .tabUretim
                    .Grid.EventObject(.GridView7, .Name)

                    .Text = "Üretim Fiş Tip Tanımları"
                    ' 17/11/2020-Uretim Fiş Tip tanımlarında URTGENFTKAYONC kolonu eksikti. Eklendi.
                    ' 26/03/2021-Üretim Fiş Tip tanımlarında URTGENFTSTKREZ kolonu eksikti. Eklendi.
                    cmd.CommandText = "select URTGENFTNO, URTGENFTKOD, URTGENFTACIKLAMA, URTGENFTKAYONC, URTGENFTTIP, cast(URTGENFTSTK as bit) URTGENFTSTK, cast(URTGENFTSTKREZ as bit) URTGENFTSTKREZ, cast(URTGENFTMUH as bit) URTGENFTMUH from " & Islemler.MasterName & "..TURTGENFISTIP With(Nolock)"
                    ' The table name TURTGENFISTIP does not follow the prefix pattern of the other
                    ' tables; the save handler uses the same name for Uretim, and the two have to
                    ' match.
                    da.Fill(dt)
                    .GridControl7.DataSource = dt

                    '--- Üretim için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Emir Açma Fişi")
                    dtIslem.Rows.Add(2, "2-Emir Kapama Fişi")

                    .securtislemtipi.DataSource = dtIslem
                    .securtislemtipi.ValueMember = "id"
                    .securtislemtipi.DisplayMember = "name"

                Case Obredex.Enums.Moduller.Siparis
                    .XtraTabControl1.SelectedTabPage = .tabSiparis
                    .Grid.EventObject(.GridView9, .Name)

                    .Text = "Sipariş Fiş Tip Tanımları"
                    cmd.CommandText = "select SIPGENFTNO, SIPGENFTKOD, SIPGENFTACIKLAMA, SIPGENFTKAYONC, SIPGENFTTIP, SIPGENFTACKAPA from " & Islemler.MasterName & "..SIPGENFISTIP With(Nolock)"
                    ' SIPGENFTTIP and SIPGENFTACKAPA are selected without a cast, so they keep
                    ' their stored column types and are written back unchanged rather than as 1/0.
                    da.Fill(dt)
                    .GridControl9.DataSource = dt


                    '--- Sipariş için fiş türü
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    ' Siparis needs two lookups: a voucher kind (1 purchase/given, 2
                    ' sale/received) and an opening/closing kind, each using ids 1 and 2.
                    dtIslem.Rows.Add(1, "1-Alış/Verilen")
                    dtIslem.Rows.Add(2, "2-Satış/Alınan")

                    .secsipfisturu.DataSource = dtIslem
                    .secsipfisturu.ValueMember = "id"
                    .secsipfisturu.DisplayMember = "name"

                    '--- Sipariş için fiş işlem tipi
                    Dim dtIslemSip As New DataTable
                    dtIslemSip.Columns.Add("id", GetType(Integer))
                    dtIslemSip.Columns.Add("name", GetType(String))
                    dtIslemSip.Rows.Add(1, "1-Sipariş Açma")
                    dtIslemSip.Rows.Add(2, "2-Sipariş Kapama")

                    .secsipislemtipi.DataSource = dtIslemSip
                    .secsipislemtipi.ValueMember = "id"
                    .secsipislemtipi.DisplayMember = "name"

                Case Obredex.Enums.Moduller.Kasa
                    .XtraTabControl1.SelectedTabPage = .tabKasa
                    .Grid.EventObject(.GridView10, .Name)

                    .Text = "Kasa Fiş Tip Tanımları"
                    ' 17/11/2020-Kasa Fiş Tip tanımlarında KASGENFTKAYONC,KASGENFTCAR kolonu eksikti. Eklendi.
                    cmd.CommandText = "select KASGENFTNO, KASGENFTKOD, KASGENFTACIKLAMA, KASGENFTKAYONC, cast(KASGENFTOZELFIS as bit) KASGENFTOZELFIS, " &
                                      "cast(KASGENFTKARSI as bit) KASGENFTKARSI, cast(KASGENFTCAR as bit) KASGENFTCAR, cast(KASGENFTMUH as bit) KASGENFTMUH, KASGENFTTIP, cast(KASGENFTMAKBUZ as bit) KASGENFTMAKBUZ from " & Islemler.MasterName & "..KASGENFISTIP With(Nolock)"
                    ' Kasa selects KASGENFTTIP after the flag columns, so its column order differs
                    ' from the other modules; the save builds its INSERT from this same order.
                    da.Fill(dt)
                    .GridControl10.DataSource = dt

                    '--- Kasa için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Tahsil")
                    dtIslem.Rows.Add(2, "2-Tediye")
                    dtIslem.Rows.Add(3, "3-Mahsup")

                    .seckasislemtipi.DataSource = dtIslem
                    .seckasislemtipi.ValueMember = "id"
                    .seckasislemtipi.DisplayMember = "name"

                Case Obredex.Enums.Moduller.Banka
                    .XtraTabControl1.SelectedTabPage = .tabBanka
                    .Grid.EventObject(.GridView11, .Name)

                    .Text = "Banka Fiş Tip Tanımları"
                    ' 18/11/2020-Banka Fiş Tip tanımlarında BANGENFTKAYONC,BANGENFTCAR,BANGENFTTIP kolonu eksikti. Eklendi.
                    cmd.CommandText = "select BANGENFTNO, BANGENFTKOD, BANGENFTACIKLAMA, BANGENFTKAYONC, cast(BANGENFTOZELFIS as bit) BANGENFTOZELFIS, cast(BANGENFTKARSI as bit) BANGENFTKARSI, cast(BANGENFTCAR as bit) BANGENFTCAR, cast(BANGENFTMUH as bit) BANGENFTMUH, cast(BANGENFTKAS as bit) BANGENFTKAS, BANGENFTTIP from " & Islemler.MasterName & "..BANGENFISTIP With(Nolock)"
                    da.Fill(dt)
                    .GridControl11.DataSource = dt

                    '--- Banka için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    ' Banka ids 1 and 2 mean money in and money out, and 3 is Mahsup.
                    dtIslem.Rows.Add(1, "1-Giren/Yatan")
                    dtIslem.Rows.Add(2, "2-Çıkan/Çekilen")
                    dtIslem.Rows.Add(3, "3-Mahsup")

                    .secbanislemtipi.DataSource = dtIslem
                    .secbanislemtipi.ValueMember = "id"
                    .secbanislemtipi.DisplayMember = "name"


                Case Obredex.Enums.Moduller.SatinAlma
                    .XtraTabControl1.SelectedTabPage = .tabSatinAlma
                    .Grid.EventObject(.GridView13, .Name)

                    .Text = "Satınalma Fiş Tip Tanımları"
                    ' SATGENFTTIP and SATGENFTTUR have no cast and each gets its own lookup: two
                    ' transaction kinds and three document kinds (request, offer, contract).
                    cmd.CommandText = "select SATGENFTNO, SATGENFTKOD, SATGENFTACIKLAMA, SATGENFTKAYONC, SATGENFTTIP, SATGENFTTUR from " & Islemler.MasterName & "..SATGENFISTIP With(Nolock)"
                    da.Fill(dt)
                    .GridControl13.DataSource = dt


                    '--- Satınalma için fiş işlem tipi
                    Dim dtIslem As New DataTable
                    dtIslem.Columns.Add("id", GetType(Integer))
                    dtIslem.Columns.Add("name", GetType(String))
                    dtIslem.Rows.Add(1, "1-Alış")
                    dtIslem.Rows.Add(2, "2-Satış")

                    .secsatislemtipi.DataSource = dtIslem
                    .secsatislemtipi.ValueMember = "id"
                    .secsatislemtipi.DisplayMember = "name"

                    '--- Satınalma için fiş türü
                    Dim dtTur As New DataTable
                    dtTur.Columns.Add("id", GetType(Integer))
                    dtTur.Columns.Add("name", GetType(String))
                    dtTur.Rows.Add(1, "1-Talep")
                    dtTur.Rows.Add(2, "2-Teklif")
                    dtTur.Rows.Add(3, "3-Sözleşme")

                    .secsatislemturu.DataSource = dtTur
                    .secsatislemturu.ValueMember = "id"
                    .secsatislemturu.DisplayMember = "name"

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Close button; any exception raised while closing is caught and ignored, so the click never
    ''' shows an error.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Kaydet: replaces the module's master voucher-type table with the rows of its grid, in one
    ''' transaction, after the user confirms. Rows with a blank number are left out.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' view and tablo are chosen together from Mdl; a module with no Case leaves through Case
        ' Else before the confirmation prompt, so nothing is asked and nothing is written.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing
        Dim tablo As String = ""
        Select Case Mdl
            Case Obredex.Enums.Moduller.Stok : view = GridView1 : tablo = "STKGENFISTIP"
            Case Obredex.Enums.Moduller.Cari : view = GridView2 : tablo = "CARGENFISTIP"
            Case Obredex.Enums.Moduller.Fatura : view = GridView3 : tablo = "FATGENFISTIP"
            Case Obredex.Enums.Moduller.Muhasebe : view = GridView4 : tablo = "MUHGENFISTIP"
            Case Obredex.Enums.Moduller.CekSenet : view = GridView5 : tablo = "CSNGENFISTIP"
            Case Obredex.Enums.Moduller.Irsaliye : view = GridView6 : tablo = "IRSGENFISTIP"
            Case Obredex.Enums.Moduller.Uretim : view = GridView7 : tablo = "TURTGENFISTIP"
            Case Obredex.Enums.Moduller.Siparis : view = GridView9 : tablo = "SIPGENFISTIP"
            Case Obredex.Enums.Moduller.Kasa : view = GridView10 : tablo = "KASGENFISTIP"
            Case Obredex.Enums.Moduller.Banka : view = GridView11 : tablo = "BANGENFISTIP"
            Case Obredex.Enums.Moduller.SatinAlma : view = GridView13 : tablo = "SATGENFISTIP"
            Case Else : Exit Sub
        End Select
        Try
            ' The prompt comes before any database work; any answer other than OK leaves the table
            ' untouched.
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            ' Moving focus off the current row closes its active editor and posts the edited
            ' value, so the loop below reads what the user last typed.
            view.FocusedRowHandle = -1
            ' The column list is taken from the bound DataTable, so it holds exactly the aliases
            ' of the module's SELECT. For Cari that is seven names, from CARGENFTNO to
            ' CARGENFTMUH; table columns that were never selected are not part of the INSERT.
            Dim kolonlar = CType(view.GridControl.DataSource, DataTable).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            ' The delete and every insert run on this one transaction, so the table is either
            ' fully replaced or left as it was.
            Dim transaction As SqlTransaction = Baglan.BeginTransaction
            ' The delete has no WHERE clause and clears the whole table; the rows come back only
            ' from the grid.
            Dim cmd As New SqlCommand("delete from " & Islemler.MasterName & ".." & tablo, Baglan, transaction)
            Try
                cmd.ExecuteNonQuery()
                ' Built once for all rows. With columns A,B the text is "INSERT INTO master..T
                ' (A,B) VALUES (@A,@B)", so each parameter name is "@" plus the column name.
                cmd.CommandText = "INSERT INTO " & Islemler.MasterName & ".." & tablo & " (" & String.Join(",", kolonlar) & ") VALUES (@" & String.Join(",@", kolonlar) & ")"
                ' Row handles 0 to DataRowCount-1 are used directly as the loop index, so rows are
                ' written in the order the view shows them.
                For i As Integer = 0 To view.DataRowCount - 1
                    ' kolonlar(0) is the ...NO column in every query. A DBNull value becomes an
                    ' empty string through ToString, so rows with a null number are skipped too.
                    If view.GetRowCellValue(i, kolonlar(0)).ToString.Trim = "" Then Continue For
                    ' The same parameter names are added again for every row, so the previous
                    ' row's parameters must be removed first or AddWithValue would add duplicates.
                    cmd.Parameters.Clear()
                    For Each kolon In kolonlar
                        Dim deger = view.GetRowCellValue(i, kolon)
                        ' Booleans from the bit columns are sent as 1 or 0 (a checked STKGENFTDEPO
                        ' becomes 1), DBNull is sent as an empty string, and every other value is
                        ' passed as it is.
                        cmd.Parameters.AddWithValue("@" & kolon, If(TypeOf deger Is Boolean, If(deger, 1, 0), If(IsDBNull(deger), "", deger)))
                    Next
                    cmd.ExecuteNonQuery()
                Next
                ' Commit runs only after every row has been inserted; the saved message is shown
                ' only after that.
                transaction.Commit()
                Msg.Mesaj(Msg.Saved, False)
            Catch ex As Exception
                ' A failure on any row rolls back the delete as well, so the table keeps its
                ' earlier contents, and the error is shown through Msg.Hata.
                transaction.Rollback()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            ' Handles failures that happen before the transaction exists, such as the DataSource
            ' cast, opening the connection or BeginTransaction.
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimGenelFisTip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Tab headers are shown, so the user can open other modules' tabs, but only the tab
            ' chosen in the constructor has a filled grid.
            XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.True

            ' The list setting with the value 50 is applied to the grid of the module the form
            ' was opened for.
            Dim wgrid As ObredexCommon.Obredex.Views.Grid
            ' Stok has no Case of its own: it falls to Case Else and gets GridView1, as does any
            ' module value not listed.
            Select Case Mdl
                Case Obredex.Enums.Moduller.Cari : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView2)
                Case Obredex.Enums.Moduller.Fatura : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView3)
                Case Obredex.Enums.Moduller.Muhasebe : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView4)
                Case Obredex.Enums.Moduller.CekSenet : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView5)
                Case Obredex.Enums.Moduller.Irsaliye : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView6)
                Case Obredex.Enums.Moduller.Uretim : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView7)
                Case Obredex.Enums.Moduller.Siparis : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView9)
                Case Obredex.Enums.Moduller.Kasa : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView10)
                Case Obredex.Enums.Moduller.Banka : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView11)
                Case Obredex.Enums.Moduller.SatinAlma : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView13)
                Case Else : wgrid = New ObredexCommon.Obredex.Views.Grid(GridView1)
            End Select
            ' Errors here are caught and ignored, so the form still opens even if the list setting
            ' cannot be applied.
            wgrid.VeriListeAyar(50)


        Catch ex As Exception

        End Try
    End Sub

End Class
