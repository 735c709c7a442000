' Builds a fiş-type definition form for one module. The constructor takes a Moduller value,
' prepares the grid views and opens the form's connection. A single Select Case branch then picks
' that module's tab, sets the caption, runs one query and binds the result to that module's grid.
' Each query reads the general type list from the database named by MasterName and left-joins the
' local settings table, so every general type appears even when it has no local settings. Some
' branches also bind small id/name tables to lookup editors so stored codes show as text.
' InitializeComponent must run first because every later step touches designer-created controls;
' the Load handler then shows the tab headers, and the toolbar button closes the form.
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Enums

Partial Public Class FrmTanimFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read once when the form instance is created. Every query splices it in front of "..", making
    ''' a database..table name that points the general type tables at that database, while the
    ''' unqualified local tables resolve in the connection's own database.
    ''' </summary>
    Dim MasterName As String = Islemler.MasterName
    ''' <summary>
    ''' A separate connection for each form, built from the connection string of the shared Islemler
    ''' command; the constructor opens it and leaves it open.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    ''' <summary>
    ''' FModul decides which single tab, caption, query and grid are set up. A Moduller value with
    ''' no matching Case leaves every grid unbound and the caption as designed.
    ''' </summary>
    Public Sub New(ByVal FModul As Moduller)
        ' This call is required by the designer.
        InitializeComponent()
        ' Stored before the Select Case below, which branches on Mdl rather than on the parameter.
        Me.Mdl = FModul
        ' The grid helper is applied to GridView13 alone, whichever module was chosen.
        Dim gr As New ObredexCommon.Obredex.Views.Grid(Me.GridView13)
        gr.VeriListeAyar()
        ' For each view used below, auto width is turned off and resizing on, so the many joined
        ' columns keep their own widths and the user can drag them wider instead of having them
        ' squeezed into the grid's width.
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
        ' One command, adapter and table are shared. Only the branch chosen below sets CommandText
        ' and fills dt, so dt receives a single result set.
        Dim kom As New SqlCommand
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        ' Closing first ensures Open never runs on an already open connection, which would throw
        ' InvalidOperationException.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        kom.Connection = Baglan
        ' The adapter uses the connection as it is; Fill leaves an open connection open, so Baglan
        ' stays open after the constructor.
        da = New SqlDataAdapter(kom)
        ' Built once and handed only the grid view of the chosen module, together with the form's
        ' Name.
        Dim rs As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        Select Case Mdl
            Case Moduller.Stok
                Me.XtraTabControl1.SelectedTabPage = Me.tabStk
                rs.EventObject(Me.GridView1, Me.Name)
                Me.Text = "Stok Fiş Tip Tanımları"
                ' LEFT JOIN keeps every general row. For a type number with no STKFISTIP row, all
                ' STKFT columns come back NULL and ISNULL turns STKFTMODUL into 1, so the row
                ' still carries a module value. The bit casts make those columns Boolean in the
                ' DataTable rather than numbers.
                kom.CommandText = "SELECT  ISNULL(STKFTMODUL,1) AS STKFTMODUL,STKGENFTNO,STKGENFTKOD, STKGENFTACIKLAMA,STKGENFTTIP, cast(STKFTONAY AS bit) AS STKFTONAY, STKFTEVRAKNO,STKFTDIZDOS,STKFTFIYTIP, STKFTMAXSATIR, cast(STKFTOTVFLAG as bit) AS STKFTOTVFLAG, STKFTMUHFTNO, STKFTMUHGRUP FROM " & MasterName & "..STKGENFISTIP LEFT JOIN STKFISTIP ON  STKGENFTNO=STKFTNO  ORDER BY STKGENFTNO ASC"
                da.Fill(dt)
                GridControl1.DataSource = dt
                ' Fixed id/name pairs for the lookup editor. ValueMember id is what the cell
                ' stores and DisplayMember name is what is shown, so a stored 2 appears as
                ' 2-Satış/Çıkış.
                Dim dt1 As New DataTable
                dt1.Columns.Add("id", GetType(Int32))
                dt1.Columns.Add("name", GetType(String))
                dt1.Rows.Add(1, "1-Alış/Giriş")
                dt1.Rows.Add(2, "2-Satış/Çıkış")
                Me.secstkislemtipi.DataSource = dt1
                Me.secstkislemtipi.ValueMember = "id"
                Me.secstkislemtipi.DisplayMember = "name"

            Case Moduller.FAT
                Me.XtraTabControl1.SelectedTabPage = Me.tabFatura
                rs.EventObject(Me.GridView3, Me.Name)
                Me.Text = "Fatura Fiş Tip Tanımları"
                ' Same pattern as the stock branch, but the query has no ORDER BY, so row order is
                ' whatever the server returns; a missing FATFISTIP row gives FATFTMODUL 3.
                kom.CommandText = "select ISNULL(FATFTMODUL,3)FATFTMODUL, FATGENFTNO, FATGENFTKOD, FATGENFTTIP,FATGENFTACIKLAMA, cast(FATFTONAY as bit) FATFTONAY, FATFTEVRAKNO, FATFTDIZDOS, FATFTMUHGRUP, FATFTSTKFTNO, FATFTCARFTNO, FATFTMUHFTNO, FATFTKASFTNO, FATFTBANFTNO, cast(FATFTKDVDAHIL as bit) FATFTKDVDAHIL, cast(FATFTKAPALI as bit) FATFTKAPALI, FATFTTEVNO, FATFTISLGRPNO, FATFTCARMUHGRUP, FATFTMAXSATIR, cast(FATFTOTVFLAG as bit) FATFTOTVFLAG, cast(FATFTKDVOTVBLOKAJ as bit) FATFTKDVOTVBLOKAJ, FATFTEEVRAKNO from  " & MasterName & "..FATGENFISTIP LEFT JOIN FATFISTIP ON FATGENFTNO=FATFTNO"
                da.Fill(dt)
                GridControl3.DataSource = dt
                Dim dt1 As New DataTable
                dt1.Columns.Add("id", GetType(Int32))
                dt1.Columns.Add("name", GetType(String))
                dt1.Rows.Add(1, "1-Alış/Giriş")
                dt1.Rows.Add(2, "2-Satış/Çıkış")
                Me.secfatislemtipi.DataSource = dt1
                Me.secfatislemtipi.ValueMember = "id"
                Me.secfatislemtipi.DisplayMember = "name"
            Case Moduller.CAR
                Me.XtraTabControl1.SelectedTabPage = Me.tabCari
                rs.EventObject(Me.GridView2, Me.Name)
                Me.Text = "Cari Fiş Tip Tanımları"
                ' Unlike the stock, invoice and dispatch branches, this one binds no lookup table;
                ' the only setup is the grid's data source.
                kom.CommandText = "select ISNULL(CARFTMODUL,2) CARFTMODUL, CARGENFTNO, CARGENFTKOD, CARGENFTACIKLAMA, cast(CARFTONAY as bit) CARFTONAY, CARFTEVRAKNO, CARFTDIZDOS, CARFTMUHFTNO, CARFTMUHGRUP, CARFTKARFTNO from " & MasterName & "..CARGENFISTIP LEFT JOIN CARFISTIP ON CARGENFTNO=CARFTNO"
                da.Fill(dt)
                GridControl2.DataSource = dt
            Case Moduller.IRS
                Me.XtraTabControl1.SelectedTabPage = Me.tabIrsaliye
                rs.EventObject(Me.GridView6, Me.Name)
                Me.Text = "İrsaliye Fiş Tip Tanımları"
                ' A missing IRSFISTIP row gives IRSFTMODUL 6 and NULL for every other IRSFT
                ' column, including the cast flags.
                kom.CommandText = "select ISNULL(IRSFTMODUL,6) IRSFTMODUL,IRSGENFTNO, IRSGENFTKOD, IRSGENFTACIKLAMA,IRSGENFTTIP,cast(IRSFTONAY as bit)  IRSFTONAY, IRSFTEVRAKNO, IRSFTDIZDOS, IRSFTSTKFTNO, IRSFTFATFTNO, cast(IRSFTFATKONT AS bit) IRSFTFATKONT, cast(IRSFTKDVDAHIL as bit) IRSFTKDVDAHIL, cast(IRSFTKAPALI as bit) IRSFTKAPALI, IRSFTTEVNO, IRSFTMAXSATIR, cast(IRSFTOTVFLAG as bit) IRSFTOTVFLAG, cast(IRSFTKDVOTVBLOKAJ as bit) IRSFTKDVOTVBLOKAJ, IRSFTEEVRAKNO  from " & MasterName & "..IRSGENFISTIP  LEFT JOIN IRSFISTIP  ON IRSGENFTNO=IRSFTNO"
                da.Fill(dt)
                GridControl6.DataSource = dt
                Dim dt1 As New DataTable
                dt1.Columns.Add("id", GetType(Int32))
                dt1.Columns.Add("name", GetType(String))
                dt1.Rows.Add(1, "1-Alış/Giriş")
                dt1.Rows.Add(2, "2-Satış/Çıkış")
                Me.secirsislemtipi.DataSource = dt1
                Me.secirsislemtipi.ValueMember = "id"
                Me.secirsislemtipi.DisplayMember = "name"
            Case Moduller.MUH
                Me.XtraTabControl1.SelectedTabPage = Me.tabMuhasebe
                rs.EventObject(Me.GridView4, Me.Name)
                Me.Text = "Muhasebe Fiş Tip Tanımları"
                ' This join matches on the code column instead of the number. COLLATE
                ' Turkish_CI_AS forces one case-insensitive collation on the comparison, so codes
                ' from the two databases can be compared even if their default collations differ;
                ' otherwise SQL Server rejects the query with a collation conflict error.
                kom.CommandText = "SELECT ISNULL(MUHFTMODUL,4) MUHFTMODUL,MUHGENFTNO, MUHGENFTKOD, MUHGENFTACIKLAMA, cast(MUHFTONAY as bit) MUHFTONAY, MUHFTEVRAKNO, MUHFTDIZDOS, MUHFTISLGUN FROM " & MasterName & "..MUHGENFISTIP LEFT JOIN MUHFISTIP  ON MUHGENFTKOD=MUHFTKOD COLLATE Turkish_CI_AS "
                da.Fill(dt)
                GridControl4.DataSource = dt
            Case Moduller.CSN
                Me.XtraTabControl1.SelectedTabPage = Me.tabCekSenet
                rs.EventObject(Me.GridView5, Me.Name)
                Me.Text = "Cek/Senet Fiş Tip Tanımları"
                kom.CommandText = "select ISNULL(CSNFTMODUL,5) CSNFTMODUL,CSNGENFTNO, CSNGENFTKOD, CSNGENFTACIKLAMA,cast(CSNFTONAY as bit) CSNFTONAY, CSNFTEVRAKNO, CSNFTDIZDOS, CSNFTENTTABLO, CSNFTCARFT, CSNFTMUHFT, CSNFTKASFT, CSNFTBANFT, CSNFTISLGRPNO, CSNFTPOZ, CSNFTCARVIRFT, CSNFTBANVIRFT from " & MasterName & "..CSNGENFISTIP  LEFT JOIN CSNFISTIP ON CSNGENFTNO=CSNFTNO"
                da.Fill(dt)
                GridControl5.DataSource = dt
            Case Moduller.URT
                Me.XtraTabControl1.SelectedTabPage = Me.tabUretim
                rs.EventObject(Me.GridView7, Me.Name)
                Me.Text = "Üretim Fiş Tip Tanımları"
                kom.CommandText = "select ISNULL(URTFTMODUL,7) URTFTMODUL,URTGENFTNO, URTGENFTKOD, URTGENFTACIKLAMA,  URTGENFTTIP, cast(URTFTONAY as bit) URTFTONAY, URTFTEVRAKNO, URTFTDIZDOS, URTFTSTKGIRFTNO, URTFTSTKCIKFTNO, URTFTMUHFTNO, URTFTMUHHESFATGIRFTNO, URTFTMUHHESFATCIKFTNO from " & MasterName & "..TURTGENFISTIP LEFT JOIN  TURTFISTIP  ON URTGENFTNO=URTFTNO"
                da.Fill(dt)
                GridControl7.DataSource = dt
                ' Same id/name binding, but the labels describe order opening and closing rather
                ' than purchase and sale.
                Dim dt1 As New DataTable
                dt1.Columns.Add("id", GetType(Int32))
                dt1.Columns.Add("name", GetType(String))
                dt1.Rows.Add(1, "1-Emir Açma Fişi")
                dt1.Rows.Add(2, "2-Emir Kapama Fişi")
                Me.securtislemtipi.DataSource = dt1
                Me.securtislemtipi.ValueMember = "id"
                Me.securtislemtipi.DisplayMember = "name"
            Case Moduller.SIP
                Me.XtraTabControl1.SelectedTabPage = Me.tabSiparis
                rs.EventObject(Me.GridView9, Me.Name)
                Me.Text = "Sipariş Fiş Tip Tanımları"
                kom.CommandText = "select ISNULL(SIPFTMODUL,17) SIPFTMODUL, SIPGENFTNO, SIPGENFTKOD, SIPGENFTACIKLAMA,   SIPGENFTTIP,SIPGENFTACKAPA,cast(SIPFTONAY as bit) SIPFTONAY, SIPFTEVRAKNO, SIPFTDIZDOS, SIPFTIRSFTNO, SIPFTFATFTNO, cast(SIPFTKDVDAHIL as bit) SIPFTKDVDAHIL, SIPFTMAXSATIR, cast(SIPFTOTVFLAG as bit) SIPFTOTVFLAG, cast(SIPFTKDVOTVBLOKAJ as bit) SIPFTKDVOTVBLOKAJ, cast(SIPFTREZERVAYIR as bit) SIPFTREZERVAYIR, cast(SIPFTTESLIMKARSILA as bit) SIPFTTESLIMKARSILA, cast(SIPFTKESINSIP as bit) SIPFTKESINSIP, cast(SIPFTKAPALISIP as bit) SIPFTKAPALISIP, SIPFTEEVRAKNO from " & MasterName & "..SIPGENFISTIP LEFT JOIN SIPFISTIP ON SIPGENFTNO=SIPFTNO"
                da.Fill(dt)
                GridControl9.DataSource = dt
                ' This branch binds two editors, secsipfisturu from dt1 and secsipislemtipi from
                ' dt2, each storing 1 or 2.
                Dim dt1 As New DataTable
                dt1.Columns.Add("id", GetType(Int32))
                dt1.Columns.Add("name", GetType(String))
                dt1.Rows.Add(1, "1-Alış/Verilen")
                dt1.Rows.Add(2, "2-Satış/Alınan")
                Me.secsipfisturu.DataSource = dt1
                Me.secsipfisturu.ValueMember = "id"
                Me.secsipfisturu.DisplayMember = "name"

                Dim dt2 As New DataTable
                dt2.Columns.Add("id", GetType(Int32))
                dt2.Columns.Add("name", GetType(String))
                dt2.Rows.Add(1, "1-Sipariş Açma")
                dt2.Rows.Add(2, "2-Sipariş Kapama")
                Me.secsipislemtipi.DataSource = dt2
                Me.secsipislemtipi.ValueMember = "id"
                Me.secsipislemtipi.DisplayMember = "name"

            Case Moduller.KAS
                Me.XtraTabControl1.SelectedTabPage = Me.tabKasa
                rs.EventObject(Me.GridView10, Me.Name)
                Me.Text = "Kasa Fiş Tip Tanımları"
                kom.CommandText = "select ISNULL(KASFTMODUL,38) KASFTMODUL,KASGENFTNO, KASGENFTKOD, KASGENFTACIKLAMA,cast(KASFTONAY as bit) KASFTONAY, KASFTEVRAKNO, KASFTDIZDOS, KASFTKARFTNO, KASFTCARFTNO, KASFTMUHFTNO, KASFTMUHGRUP  from " & MasterName & "..KASGENFISTIP LEFT JOIN KASFISTIP ON KASGENFTNO=KASFTNO "
                da.Fill(dt)
                GridControl10.DataSource = dt
            Case Moduller.BNK
                Me.XtraTabControl1.SelectedTabPage = Me.tabBanka
                rs.EventObject(Me.GridView11, Me.Name)
                Me.Text = "Banka Fiş Tip Tanımları"
                kom.CommandText = "select ISNULL(BANFTMODUL,39) BANFTMODUL, BANGENFTNO, BANGENFTKOD, BANGENFTACIKLAMA,cast(BANFTONAY as bit) BANFTONAY, BANFTEVRAKNO, BANFTDIZDOS, BANFTKARFTNO, BANFTCARFTNO, BANFTMUHFTNO, BANFTKASFTNO, BANFTMUHGRUP from " & MasterName & "..BANGENFISTIP LEFT JOIN BANFISTIP ON BANGENFTNO=BANFTNO"
                da.Fill(dt)
                GridControl11.DataSource = dt
            ' This purchasing branch uses GridView13, the only view that also received the helper
            ' setup earlier in the constructor.
            Case Moduller.SAT
                Me.XtraTabControl1.SelectedTabPage = Me.tabSatinAlma
                rs.EventObject(Me.GridView13, Me.Name)
                Me.Text = "Satınalma Fiş Tip Tanımları"
                kom.CommandText = "SELECT ISNULL(SATFTMODUL,43) SATFTMODUL,SATGENFTNO, SATGENFTKOD, SATGENFTACIKLAMA,  SATGENFTTIP, SATGENFTTUR,cast(SATFTONAY as bit) SATFTONAY, SATFTEVRAKNO, SATFTDIZDOS, SATFTIRSFTNO, SATFTFATFTNO, SATFTSIPFTNO, cast(SATFTKDVDAHIL as bit) SATFTKDVDAHIL, SATFTMAXSATIR, cast(SATFTOTVFLAG as bit) SATFTOTVFLAG, cast(SATFTKDVOTVBLOKAJ as bit) SATFTKDVOTVBLOKAJ, cast(SATFTKAPALI as bit) SATFTKAPALI, SATFTEEVRAKNO FROM " & MasterName & "..SATGENFISTIP LEFT JOIN SATFISTIP ON SATGENFTNO=SATFTNO "
                da.Fill(dt)
                GridControl13.DataSource = dt
                Dim dt1 As New DataTable
                dt1.Columns.Add("id", GetType(Int32))
                dt1.Columns.Add("name", GetType(String))
                dt1.Rows.Add(1, "1-Alış")
                dt1.Rows.Add(2, "2-Satış")
                Me.secsatislemtipi.DataSource = dt1
                Me.secsatislemtipi.ValueMember = "id"
                Me.secsatislemtipi.DisplayMember = "name"

                Dim dt2 As New DataTable
                dt2.Columns.Add("id", GetType(Int32))
                dt2.Columns.Add("name", GetType(String))
                ' dt2 has three rows, so secsatislemturu maps ids 1 to 3, while every other lookup
                ' here holds two.
                dt2.Rows.Add(1, "1-Talep")
                dt2.Rows.Add(2, "2-Teklif")
                dt2.Rows.Add(3, "3-Sözleşme")
                Me.secsatislemturu.DataSource = dt2
                Me.secsatislemturu.ValueMember = "id"
                Me.secsatislemturu.DisplayMember = "name"

        End Select

    End Sub

    ''' <summary>
    ''' Any exception raised while the form closes is caught, and the handler simply returns, so the
    ''' exception never reaches the caller.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the constructor has selected the tab page. Making the headers visible lets the
    ''' user switch to the other module tabs, whose grids were left unbound.
    ''' </summary>
    Private Sub FrmTanimFisTip_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' An exception from setting ShowTabHeader is ignored, so loading the form continues.
        Try
            Me.XtraTabControl1.ShowTabHeader = DefaultBoolean.True
        Catch ex As Exception
        End Try
    End Sub

End Class
