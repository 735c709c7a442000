Partial Class FrmProfil
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProfil))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.txtTheme = New DevExpress.XtraBars.SkinBarSubItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinPaletteDropDownButtonItem1 = New DevExpress.XtraBars.SkinPaletteDropDownButtonItem()
        Me.SkinDropDownButtonItem1 = New DevExpress.XtraBars.SkinDropDownButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.txtTekPencere = New DevExpress.XtraBars.BarButtonItem()
        Me.txtÇokPencere = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.picBanner = New DevExpress.XtraEditors.PictureEdit()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnHariciEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKaldir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMenuYukari = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMenuAsagi = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKategoriYukari = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKategoriAsagi = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMenuSira = New DevExpress.XtraEditors.LabelControl()
        Me.lblKategoriSira = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabAcilisEkranlari = New DevExpress.XtraTab.XtraTabPage()
        Me.grpAcilisSecilenler = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlAcilis = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAcilis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAcilisKategori = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAcilisIslem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.panelAcilisButonlar = New DevExpress.XtraEditors.PanelControl()
        Me.btnAcilisEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcilisKaldir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcilisYukari = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcilisAsagi = New DevExpress.XtraEditors.SimpleButton()
        Me.grpAcilisKaynak = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlAcilisKaynak = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAcilisKaynak = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAcilisKaynakKategori = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAcilisKaynakIslem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzkod1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzkod5 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnTest = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImza = New DevExpress.XtraEditors.ButtonEdit()
        Me.checkSSL = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPort = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEpostaSifre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEposta = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEpostaAd = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtgorev = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKisitKodu = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartmanProfil = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSifre = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtKulkod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSevNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtYetkiKodu = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.checkAdmin = New DevExpress.XtraEditors.CheckEdit()
        Me.checkYonetici = New DevExpress.XtraEditors.CheckEdit()
        Me.txtKulAdi = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepartman = New DevExpress.XtraEditors.LabelControl()
        Me.tabGorev = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGorevList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.BunifuElipse1 = New ns1.BunifuElipse(Me.components)
        CType(Me.BarManager1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBanner.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl4, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GridControl2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl3, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAcilisEkranlari.SuspendLayout()
        CType(Me.grpAcilisSecilenler, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAcilisSecilenler.SuspendLayout()
        CType(Me.GridControlAcilis, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAcilis, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelAcilisButonlar, ComponentModel.ISupportInitialize).BeginInit()
        Me.panelAcilisButonlar.SuspendLayout()
        CType(Me.grpAcilisKaynak, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAcilisKaynak.SuspendLayout()
        CType(Me.GridControlAcilisKaynak, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAcilisKaynak, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl3, ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GroupControl5, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtOzkod1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtImza.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkSSL.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHost.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEpostaSifre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEposta.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEpostaAd.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtgorev.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisitKodu.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartmanProfil.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSifre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKulkod.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSevNo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupKod.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYetkiKodu.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.checkAdmin.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkYonetici.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGorev.SuspendLayout()
        CType(Me.GridControl3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGorevList, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.BarButtonItem2, Me.btnKapat, Me.SkinPaletteDropDownButtonItem1, Me.SkinDropDownButtonItem1, Me.BarButtonItem1, Me.BarButtonItem3, Me.txtTheme, Me.txtTekPencere, Me.txtÇokPencere})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 23
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemComboBox2})
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.txtTheme, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(Keys.F2, Keys))
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 2
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(Keys.Escape, Keys))
        Me.btnKapat.Name = "btnKapat"
        '
        'txtTheme
        '
        Me.txtTheme.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.txtTheme.Caption = "Tema"
        Me.txtTheme.Id = 13
        Me.txtTheme.ImageOptions.Image = CType(resources.GetObject("txtTheme.ImageOptions.Image"), Drawing.Image)
        Me.txtTheme.ImageOptions.LargeImage = CType(resources.GetObject("txtTheme.ImageOptions.LargeImage"), Drawing.Image)
        Me.txtTheme.Name = "txtTheme"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = DockStyle.Top
        Me.barDockControlTop.Location = New Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New Size(917, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = DockStyle.Bottom
        Me.barDockControlBottom.Location = New Point(0, 735)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New Size(917, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = DockStyle.Left
        Me.barDockControlLeft.Location = New Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New Size(0, 711)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = DockStyle.Right
        Me.barDockControlRight.Location = New Point(917, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New Size(0, 711)
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'SkinPaletteDropDownButtonItem1
        '
        Me.SkinPaletteDropDownButtonItem1.Id = 6
        Me.SkinPaletteDropDownButtonItem1.Name = "SkinPaletteDropDownButtonItem1"
        '
        'SkinDropDownButtonItem1
        '
        Me.SkinDropDownButtonItem1.Id = 7
        Me.SkinDropDownButtonItem1.Name = "SkinDropDownButtonItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Fotoğraf Ekle"
        Me.BarButtonItem1.Id = 9
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Fotoğraf Kaldır"
        Me.BarButtonItem3.Enabled = False
        Me.BarButtonItem3.Id = 10
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'txtTekPencere
        '
        Me.txtTekPencere.Caption = "Tekli Pencere "
        Me.txtTekPencere.Id = 15
        Me.txtTekPencere.ImageOptions.Image = CType(resources.GetObject("txtTekPencere.ImageOptions.Image"), Drawing.Image)
        Me.txtTekPencere.ImageOptions.LargeImage = CType(resources.GetObject("txtTekPencere.ImageOptions.LargeImage"), Drawing.Image)
        Me.txtTekPencere.Name = "txtTekPencere"
        '
        'txtÇokPencere
        '
        Me.txtÇokPencere.Caption = "Çoklu Pencere"
        Me.txtÇokPencere.Id = 16
        Me.txtÇokPencere.ImageOptions.Image = CType(resources.GetObject("txtÇokPencere.ImageOptions.Image"), Drawing.Image)
        Me.txtÇokPencere.ImageOptions.LargeImage = CType(resources.GetObject("txtÇokPencere.ImageOptions.LargeImage"), Drawing.Image)
        Me.txtÇokPencere.Name = "txtÇokPencere"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'picFoto
        '
        Me.picFoto.Location = New Point(40, 88)
        Me.picFoto.MenuManager = Me.BarManager1
        Me.picFoto.Name = "picFoto"
        Me.BarManager1.SetPopupContextMenu(Me.picFoto, Me.PopupMenu1)
        Me.picFoto.Properties.AllowFocused = False
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[True]
        Me.picFoto.Properties.ShowMenu = False
        Me.picFoto.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New Drawing.Size(156, 146)
        ToolTipTitleItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), Drawing.Image)
        ToolTipTitleItem1.Text = "Profil Fotoğrafı"
        ToolTipItem1.Text = "Fotoğraf Yüklemek İçin Sağ Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.picFoto.SuperTip = SuperToolTip1
        Me.picFoto.TabIndex = 69
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'picBanner
        '
        Me.picBanner.Dock = DockStyle.Top
        Me.picBanner.Location = New Point(0, 0)
        Me.picBanner.MenuManager = Me.BarManager1
        Me.picBanner.Name = "picBanner"
        Me.BarManager1.SetPopupContextMenu(Me.picBanner, Me.PopupMenu1)
        Me.picBanner.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picBanner.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[True]
        Me.picBanner.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[True]
        Me.picBanner.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picBanner.Size = New Drawing.Size(915, 82)
        Me.picBanner.TabIndex = 70
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.txtTekPencere), New DevExpress.XtraBars.LinkPersistInfo(Me.txtÇokPencere)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New Drawing.Size(915, 683)
        Me.XtraTabPage2.Text = "Benim Menüm"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.GridControl2)
        Me.GroupControl4.Controls.Add(Me.PanelControl1)
        Me.GroupControl4.Dock = DockStyle.Right
        Me.GroupControl4.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl4.Location = New Point(540, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New Drawing.Size(375, 683)
        Me.GroupControl4.TabIndex = 7
        Me.GroupControl4.Text = "Benim Menüm"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = DockStyle.Fill
        Me.GridControl2.Location = New Point(2, 23)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New Drawing.Size(371, 546)
        Me.GridControl2.TabIndex = 4
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn6, Me.GridColumn1, Me.GridColumn2, Me.GridColumn5, Me.GridColumn11})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsCustomization.AllowSort = False
        Me.GridView2.OptionsView.AllowCellMerge = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.RowHeight = 25
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Kategori"
        Me.GridColumn7.FieldName = "USTMENU"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 120
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "İşlem"
        Me.GridColumn6.FieldName = "ALTMENU"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 230
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "SIRA"
        Me.GridColumn1.FieldName = "SIRA"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "KULLANICI"
        Me.GridColumn2.FieldName = "KULLANICI"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "MENUNAME"
        Me.GridColumn5.FieldName = "MENUNAME"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "NAME"
        Me.GridColumn11.FieldName = "NAME"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnHariciEkle)
        Me.PanelControl1.Controls.Add(Me.btnEkle)
        Me.PanelControl1.Controls.Add(Me.btnKaldir)
        Me.PanelControl1.Controls.Add(Me.btnMenuYukari)
        Me.PanelControl1.Controls.Add(Me.btnMenuAsagi)
        Me.PanelControl1.Controls.Add(Me.btnKategoriYukari)
        Me.PanelControl1.Controls.Add(Me.btnKategoriAsagi)
        Me.PanelControl1.Controls.Add(Me.lblMenuSira)
        Me.PanelControl1.Controls.Add(Me.lblKategoriSira)
        Me.PanelControl1.Dock = DockStyle.Bottom
        Me.PanelControl1.Location = New Point(2, 569)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New Drawing.Size(371, 112)
        Me.PanelControl1.TabIndex = 5
        '
        'btnHariciEkle
        '
        Me.btnHariciEkle.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
        Me.btnHariciEkle.ImageOptions.Image = CType(resources.GetObject("btnHariciEkle.ImageOptions.Image"), Drawing.Image)
        Me.btnHariciEkle.Location = New Point(4, 85)
        Me.btnHariciEkle.Name = "btnHariciEkle"
        Me.btnHariciEkle.Size = New Drawing.Size(362, 23)
        Me.btnHariciEkle.TabIndex = 11
        Me.btnHariciEkle.Text = "Harici Dosya / Program Ekle"
        '
        'btnEkle
        '
        Me.btnEkle.ImageOptions.Image = CType(resources.GetObject("btnEkle.ImageOptions.Image"), Drawing.Image)
        Me.btnEkle.Location = New Point(4, 4)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New Drawing.Size(179, 23)
        Me.btnEkle.TabIndex = 5
        Me.btnEkle.Text = "Ekle"
        '
        'btnKaldir
        '
        Me.btnKaldir.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnKaldir.ImageOptions.Image = CType(resources.GetObject("btnKaldir.ImageOptions.Image"), Drawing.Image)
        Me.btnKaldir.Location = New Point(186, 4)
        Me.btnKaldir.Name = "btnKaldir"
        Me.btnKaldir.Size = New Drawing.Size(180, 23)
        Me.btnKaldir.TabIndex = 6
        Me.btnKaldir.Text = "Kaldır"
        '
        'btnMenuYukari
        '
        Me.btnMenuYukari.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnMenuYukari.Location = New Point(102, 31)
        Me.btnMenuYukari.Name = "btnMenuYukari"
        Me.btnMenuYukari.Size = New Drawing.Size(130, 23)
        Me.btnMenuYukari.TabIndex = 7
        Me.btnMenuYukari.Text = "↑ Yukarı"
        Me.btnMenuYukari.ToolTip = "Seçili işlemi aynı kategori içinde yukarı taşı"
        '
        'btnMenuAsagi
        '
        Me.btnMenuAsagi.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnMenuAsagi.Location = New Point(236, 31)
        Me.btnMenuAsagi.Name = "btnMenuAsagi"
        Me.btnMenuAsagi.Size = New Drawing.Size(130, 23)
        Me.btnMenuAsagi.TabIndex = 8
        Me.btnMenuAsagi.Text = "↓ Aşağı"
        Me.btnMenuAsagi.ToolTip = "Seçili işlemi aynı kategori içinde aşağı taşı"
        '
        'btnKategoriYukari
        '
        Me.btnKategoriYukari.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnKategoriYukari.Location = New Point(102, 58)
        Me.btnKategoriYukari.Name = "btnKategoriYukari"
        Me.btnKategoriYukari.Size = New Drawing.Size(130, 23)
        Me.btnKategoriYukari.TabIndex = 9
        Me.btnKategoriYukari.Text = "↑ Yukarı"
        Me.btnKategoriYukari.ToolTip = "Seçili işlemin kategorisini yukarı taşı"
        '
        'btnKategoriAsagi
        '
        Me.btnKategoriAsagi.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnKategoriAsagi.Location = New Point(236, 58)
        Me.btnKategoriAsagi.Name = "btnKategoriAsagi"
        Me.btnKategoriAsagi.Size = New Drawing.Size(130, 23)
        Me.btnKategoriAsagi.TabIndex = 10
        Me.btnKategoriAsagi.Text = "↓ Aşağı"
        Me.btnKategoriAsagi.ToolTip = "Seçili işlemin kategorisini aşağı taşı"
        '
        'lblMenuSira
        '
        Me.lblMenuSira.Appearance.ForeColor = Drawing.Color.DimGray
        Me.lblMenuSira.Appearance.Options.UseForeColor = True
        Me.lblMenuSira.Location = New Point(4, 35)
        Me.lblMenuSira.Name = "lblMenuSira"
        Me.lblMenuSira.Size = New Drawing.Size(52, 13)
        Me.lblMenuSira.TabIndex = 12
        Me.lblMenuSira.Text = "İşlem sırası"
        '
        'lblKategoriSira
        '
        Me.lblKategoriSira.Appearance.ForeColor = Drawing.Color.DimGray
        Me.lblKategoriSira.Appearance.Options.UseForeColor = True
        Me.lblKategoriSira.Location = New Point(4, 62)
        Me.lblKategoriSira.Name = "lblKategoriSira"
        Me.lblKategoriSira.Size = New Drawing.Size(67, 13)
        Me.lblKategoriSira.TabIndex = 13
        Me.lblKategoriSira.Text = "Kategori sırası"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.GridControl1)
        Me.GroupControl3.Dock = DockStyle.Fill
        Me.GroupControl3.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl3.Location = New Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New Drawing.Size(915, 683)
        Me.GroupControl3.TabIndex = 6
        Me.GroupControl3.Text = "Menü"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = DockStyle.Fill
        Me.GridControl1.Location = New Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New Drawing.Size(911, 658)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.AllowCellMerge = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.RowHeight = 25
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Üst Menü"
        Me.GridColumn3.FieldName = "USTBUTTON"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 199
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "İşlem"
        Me.GridColumn4.FieldName = "BUTTON"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 349
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'GridView4
        '
        Me.GridView4.Name = "GridView4"
        '
        'tabAcilisEkranlari
        '
        Me.tabAcilisEkranlari.Controls.Add(Me.grpAcilisSecilenler)
        Me.tabAcilisEkranlari.Controls.Add(Me.grpAcilisKaynak)
        Me.tabAcilisEkranlari.ImageOptions.Image = CType(resources.GetObject("tabAcilisEkranlari.ImageOptions.Image"), Drawing.Image)
        Me.tabAcilisEkranlari.Name = "tabAcilisEkranlari"
        Me.tabAcilisEkranlari.Size = New Drawing.Size(915, 683)
        Me.tabAcilisEkranlari.Text = "Açılışta Açılacaklar"
        '
        'grpAcilisSecilenler
        '
        Me.grpAcilisSecilenler.Controls.Add(Me.GridControlAcilis)
        Me.grpAcilisSecilenler.Controls.Add(Me.panelAcilisButonlar)
        Me.grpAcilisSecilenler.Dock = DockStyle.Right
        Me.grpAcilisSecilenler.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpAcilisSecilenler.Location = New Point(540, 0)
        Me.grpAcilisSecilenler.Name = "grpAcilisSecilenler"
        Me.grpAcilisSecilenler.Size = New Drawing.Size(375, 683)
        Me.grpAcilisSecilenler.TabIndex = 1
        Me.grpAcilisSecilenler.Text = "Açılışta Açılacak Ekranlar"
        '
        'GridControlAcilis
        '
        Me.GridControlAcilis.Dock = DockStyle.Fill
        Me.GridControlAcilis.Location = New Point(2, 23)
        Me.GridControlAcilis.MainView = Me.GridViewAcilis
        Me.GridControlAcilis.Name = "GridControlAcilis"
        Me.GridControlAcilis.Size = New Drawing.Size(371, 596)
        Me.GridControlAcilis.TabIndex = 0
        Me.GridControlAcilis.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAcilis})
        '
        'GridViewAcilis
        '
        Me.GridViewAcilis.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAcilisKategori, Me.colAcilisIslem})
        Me.GridViewAcilis.GridControl = Me.GridControlAcilis
        Me.GridViewAcilis.Name = "GridViewAcilis"
        Me.GridViewAcilis.OptionsBehavior.Editable = False
        Me.GridViewAcilis.OptionsCustomization.AllowSort = False
        Me.GridViewAcilis.OptionsView.ShowGroupPanel = False
        Me.GridViewAcilis.OptionsView.ShowIndicator = False
        Me.GridViewAcilis.RowHeight = 25
        '
        'colAcilisKategori
        '
        Me.colAcilisKategori.Caption = "Kategori"
        Me.colAcilisKategori.FieldName = "USTMENU"
        Me.colAcilisKategori.Name = "colAcilisKategori"
        Me.colAcilisKategori.Visible = True
        Me.colAcilisKategori.VisibleIndex = 0
        Me.colAcilisKategori.Width = 120
        '
        'colAcilisIslem
        '
        Me.colAcilisIslem.Caption = "İşlem"
        Me.colAcilisIslem.FieldName = "ALTMENU"
        Me.colAcilisIslem.Name = "colAcilisIslem"
        Me.colAcilisIslem.Visible = True
        Me.colAcilisIslem.VisibleIndex = 1
        Me.colAcilisIslem.Width = 230
        '
        'panelAcilisButonlar
        '
        Me.panelAcilisButonlar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelAcilisButonlar.Controls.Add(Me.btnAcilisEkle)
        Me.panelAcilisButonlar.Controls.Add(Me.btnAcilisKaldir)
        Me.panelAcilisButonlar.Controls.Add(Me.btnAcilisYukari)
        Me.panelAcilisButonlar.Controls.Add(Me.btnAcilisAsagi)
        Me.panelAcilisButonlar.Dock = DockStyle.Bottom
        Me.panelAcilisButonlar.Location = New Point(2, 619)
        Me.panelAcilisButonlar.Name = "panelAcilisButonlar"
        Me.panelAcilisButonlar.Size = New Drawing.Size(371, 62)
        Me.panelAcilisButonlar.TabIndex = 1
        '
        'btnAcilisEkle
        '
        Me.btnAcilisEkle.ImageOptions.Image = CType(resources.GetObject("btnAcilisEkle.ImageOptions.Image"), Drawing.Image)
        Me.btnAcilisEkle.Location = New Point(4, 5)
        Me.btnAcilisEkle.Name = "btnAcilisEkle"
        Me.btnAcilisEkle.Size = New Drawing.Size(179, 23)
        Me.btnAcilisEkle.TabIndex = 0
        Me.btnAcilisEkle.Text = "Ekle"
        '
        'btnAcilisKaldir
        '
        Me.btnAcilisKaldir.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnAcilisKaldir.ImageOptions.Image = CType(resources.GetObject("btnAcilisKaldir.ImageOptions.Image"), Drawing.Image)
        Me.btnAcilisKaldir.Location = New Point(186, 5)
        Me.btnAcilisKaldir.Name = "btnAcilisKaldir"
        Me.btnAcilisKaldir.Size = New Drawing.Size(180, 23)
        Me.btnAcilisKaldir.TabIndex = 1
        Me.btnAcilisKaldir.Text = "Kaldır"
        '
        'btnAcilisYukari
        '
        Me.btnAcilisYukari.Location = New Point(4, 33)
        Me.btnAcilisYukari.Name = "btnAcilisYukari"
        Me.btnAcilisYukari.Size = New Drawing.Size(179, 23)
        Me.btnAcilisYukari.TabIndex = 2
        Me.btnAcilisYukari.Text = "↑ Yukarı"
        Me.btnAcilisYukari.ToolTip = "Seçili ekranı açılış sırasında yukarı taşı"
        '
        'btnAcilisAsagi
        '
        Me.btnAcilisAsagi.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.btnAcilisAsagi.Location = New Point(186, 33)
        Me.btnAcilisAsagi.Name = "btnAcilisAsagi"
        Me.btnAcilisAsagi.Size = New Drawing.Size(180, 23)
        Me.btnAcilisAsagi.TabIndex = 3
        Me.btnAcilisAsagi.Text = "↓ Aşağı"
        Me.btnAcilisAsagi.ToolTip = "Seçili ekranı açılış sırasında aşağı taşı"
        '
        'grpAcilisKaynak
        '
        Me.grpAcilisKaynak.Controls.Add(Me.GridControlAcilisKaynak)
        Me.grpAcilisKaynak.Dock = DockStyle.Fill
        Me.grpAcilisKaynak.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpAcilisKaynak.Location = New Point(0, 0)
        Me.grpAcilisKaynak.Name = "grpAcilisKaynak"
        Me.grpAcilisKaynak.Size = New Drawing.Size(915, 683)
        Me.grpAcilisKaynak.TabIndex = 0
        Me.grpAcilisKaynak.Text = "Menü"
        '
        'GridControlAcilisKaynak
        '
        Me.GridControlAcilisKaynak.Dock = DockStyle.Fill
        Me.GridControlAcilisKaynak.Location = New Point(2, 23)
        Me.GridControlAcilisKaynak.MainView = Me.GridViewAcilisKaynak
        Me.GridControlAcilisKaynak.Name = "GridControlAcilisKaynak"
        Me.GridControlAcilisKaynak.Size = New Drawing.Size(911, 658)
        Me.GridControlAcilisKaynak.TabIndex = 0
        Me.GridControlAcilisKaynak.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAcilisKaynak})
        '
        'GridViewAcilisKaynak
        '
        Me.GridViewAcilisKaynak.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAcilisKaynakKategori, Me.colAcilisKaynakIslem})
        Me.GridViewAcilisKaynak.GridControl = Me.GridControlAcilisKaynak
        Me.GridViewAcilisKaynak.Name = "GridViewAcilisKaynak"
        Me.GridViewAcilisKaynak.OptionsBehavior.Editable = False
        Me.GridViewAcilisKaynak.OptionsView.AllowCellMerge = True
        Me.GridViewAcilisKaynak.OptionsView.ShowAutoFilterRow = True
        Me.GridViewAcilisKaynak.OptionsView.ShowGroupPanel = False
        Me.GridViewAcilisKaynak.OptionsView.ShowIndicator = False
        Me.GridViewAcilisKaynak.RowHeight = 25
        '
        'colAcilisKaynakKategori
        '
        Me.colAcilisKaynakKategori.Caption = "Üst Menü"
        Me.colAcilisKaynakKategori.FieldName = "USTBUTTON"
        Me.colAcilisKaynakKategori.Name = "colAcilisKaynakKategori"
        Me.colAcilisKaynakKategori.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.colAcilisKaynakKategori.Visible = True
        Me.colAcilisKaynakKategori.VisibleIndex = 0
        Me.colAcilisKaynakKategori.Width = 199
        '
        'colAcilisKaynakIslem
        '
        Me.colAcilisKaynakIslem.Caption = "İşlem"
        Me.colAcilisKaynakIslem.FieldName = "BUTTON"
        Me.colAcilisKaynakIslem.Name = "colAcilisKaynakIslem"
        Me.colAcilisKaynakIslem.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colAcilisKaynakIslem.Visible = True
        Me.colAcilisKaynakIslem.VisibleIndex = 1
        Me.colAcilisKaynakIslem.Width = 349
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = DockStyle.Fill
        Me.XtraTabControl1.Location = New Point(0, 24)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New Drawing.Size(917, 711)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.tabGorev, Me.XtraTabPage2, Me.tabAcilisEkranlari, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New Drawing.Size(915, 683)
        Me.XtraTabPage1.Text = "Profil Bilgileri"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GroupControl5)
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Dock = DockStyle.Fill
        Me.PanelControl3.Location = New Point(0, 397)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New Drawing.Size(915, 286)
        Me.PanelControl3.TabIndex = 78
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.LabelControl11)
        Me.GroupControl5.Controls.Add(Me.LabelControl10)
        Me.GroupControl5.Controls.Add(Me.LabelControl8)
        Me.GroupControl5.Controls.Add(Me.LabelControl7)
        Me.GroupControl5.Controls.Add(Me.LabelControl6)
        Me.GroupControl5.Controls.Add(Me.txtOzkod1)
        Me.GroupControl5.Controls.Add(Me.txtOzkod2)
        Me.GroupControl5.Controls.Add(Me.txtOzkod3)
        Me.GroupControl5.Controls.Add(Me.txtOzkod4)
        Me.GroupControl5.Controls.Add(Me.txtOzkod5)
        Me.GroupControl5.Dock = DockStyle.Fill
        Me.GroupControl5.Location = New Point(446, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New Drawing.Size(469, 286)
        Me.GroupControl5.TabIndex = 77
        Me.GroupControl5.Text = "Özel Kod"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl11.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New Point(29, 173)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New Drawing.Size(65, 17)
        Me.LabelControl11.TabIndex = 2000000052
        Me.LabelControl11.Text = "Özel Kod 5"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl10.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New Point(29, 141)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New Drawing.Size(65, 17)
        Me.LabelControl10.TabIndex = 2000000050
        Me.LabelControl10.Text = "Özel Kod 4"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl8.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New Point(29, 108)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New Drawing.Size(65, 17)
        Me.LabelControl8.TabIndex = 2000000048
        Me.LabelControl8.Text = "Özel Kod 3"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl7.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New Point(29, 77)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New Drawing.Size(65, 17)
        Me.LabelControl7.TabIndex = 2000000047
        Me.LabelControl7.Text = "Özel Kod 2"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl6.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New Point(29, 45)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New Drawing.Size(65, 17)
        Me.LabelControl6.TabIndex = 68
        Me.LabelControl6.Text = "Özel Kod 1"
        '
        'txtOzkod1
        '
        Me.txtOzkod1.Location = New Point(121, 42)
        Me.txtOzkod1.Margin = New Padding(4)
        Me.txtOzkod1.Name = "txtOzkod1"
        Me.txtOzkod1.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOzkod1.Properties.Appearance.Options.UseBorderColor = True
        Me.txtOzkod1.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtOzkod1.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtOzkod1.Properties.AutoHeight = False
        Me.txtOzkod1.Properties.MaxLength = 40
        Me.txtOzkod1.Properties.ReadOnly = True
        Me.txtOzkod1.Size = New Drawing.Size(307, 26)
        Me.txtOzkod1.TabIndex = 0
        '
        'txtOzkod2
        '
        Me.txtOzkod2.Location = New Point(121, 74)
        Me.txtOzkod2.Margin = New Padding(4)
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOzkod2.Properties.Appearance.Options.UseBorderColor = True
        Me.txtOzkod2.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtOzkod2.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtOzkod2.Properties.AutoHeight = False
        Me.txtOzkod2.Properties.MaxLength = 40
        Me.txtOzkod2.Properties.ReadOnly = True
        Me.txtOzkod2.Size = New Drawing.Size(307, 26)
        Me.txtOzkod2.TabIndex = 1
        '
        'txtOzkod3
        '
        Me.txtOzkod3.Location = New Point(121, 105)
        Me.txtOzkod3.Margin = New Padding(4)
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOzkod3.Properties.Appearance.Options.UseBorderColor = True
        Me.txtOzkod3.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtOzkod3.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtOzkod3.Properties.AutoHeight = False
        Me.txtOzkod3.Properties.MaxLength = 40
        Me.txtOzkod3.Properties.ReadOnly = True
        Me.txtOzkod3.Size = New Drawing.Size(307, 26)
        Me.txtOzkod3.TabIndex = 2
        '
        'txtOzkod4
        '
        Me.txtOzkod4.Location = New Point(121, 138)
        Me.txtOzkod4.Margin = New Padding(4)
        Me.txtOzkod4.Name = "txtOzkod4"
        Me.txtOzkod4.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOzkod4.Properties.Appearance.Options.UseBorderColor = True
        Me.txtOzkod4.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtOzkod4.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtOzkod4.Properties.AutoHeight = False
        Me.txtOzkod4.Properties.MaxLength = 40
        Me.txtOzkod4.Properties.ReadOnly = True
        Me.txtOzkod4.Size = New Drawing.Size(307, 26)
        Me.txtOzkod4.TabIndex = 3
        '
        'txtOzkod5
        '
        Me.txtOzkod5.Location = New Point(121, 170)
        Me.txtOzkod5.Margin = New Padding(4)
        Me.txtOzkod5.Name = "txtOzkod5"
        Me.txtOzkod5.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOzkod5.Properties.Appearance.Options.UseBorderColor = True
        Me.txtOzkod5.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtOzkod5.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtOzkod5.Properties.AutoHeight = False
        Me.txtOzkod5.Properties.MaxLength = 40
        Me.txtOzkod5.Properties.ReadOnly = True
        Me.txtOzkod5.Size = New Drawing.Size(307, 26)
        Me.txtOzkod5.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.btnTest)
        Me.GroupControl1.Controls.Add(Me.LabelControl25)
        Me.GroupControl1.Controls.Add(Me.txtImza)
        Me.GroupControl1.Controls.Add(Me.checkSSL)
        Me.GroupControl1.Controls.Add(Me.LabelControl23)
        Me.GroupControl1.Controls.Add(Me.txtHost)
        Me.GroupControl1.Controls.Add(Me.LabelControl22)
        Me.GroupControl1.Controls.Add(Me.txtPort)
        Me.GroupControl1.Controls.Add(Me.LabelControl21)
        Me.GroupControl1.Controls.Add(Me.txtEpostaSifre)
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.txtEposta)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.txtEpostaAd)
        Me.GroupControl1.Dock = DockStyle.Left
        Me.GroupControl1.Location = New Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New Drawing.Size(446, 286)
        Me.GroupControl1.TabIndex = 76
        Me.GroupControl1.Text = "E-Posta Bilgileri"
        '
        'btnTest
        '
        Me.btnTest.ImageOptions.Image = CType(resources.GetObject("btnTest.ImageOptions.Image"), Drawing.Image)
        Me.btnTest.Location = New Point(322, 234)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New Drawing.Size(75, 23)
        Me.btnTest.TabIndex = 83
        Me.btnTest.Text = "Test"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl25.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseForeColor = True
        Me.LabelControl25.Location = New Point(27, 205)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New Drawing.Size(76, 17)
        Me.LabelControl25.TabIndex = 82
        Me.LabelControl25.Text = "İmza Dosyası"
        '
        'txtImza
        '
        Me.txtImza.EnterMoveNextControl = True
        Me.txtImza.Location = New Point(126, 202)
        Me.txtImza.Name = "txtImza"
        Me.txtImza.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), Drawing.Image)
        ToolTipTitleItem2.Text = "İmza Dosyası Seçiniz ..."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.txtImza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtImza.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.txtImza.Size = New Drawing.Size(271, 26)
        Me.txtImza.TabIndex = 6
        '
        'checkSSL
        '
        Me.checkSSL.EnterMoveNextControl = True
        Me.checkSSL.Location = New Point(273, 236)
        Me.checkSSL.MenuManager = Me.BarManager1
        Me.checkSSL.Name = "checkSSL"
        Me.checkSSL.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.checkSSL.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.checkSSL.Properties.Caption = "SSL"
        Me.checkSSL.Size = New Drawing.Size(43, 20)
        Me.checkSSL.TabIndex = 5
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl23.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.Location = New Point(27, 173)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New Drawing.Size(27, 17)
        Me.LabelControl23.TabIndex = 78
        Me.LabelControl23.Text = "Host"
        '
        'txtHost
        '
        Me.txtHost.EditValue = ""
        Me.txtHost.EnterMoveNextControl = True
        Me.txtHost.Location = New Point(126, 170)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtHost.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHost.Properties.Appearance.Options.UseBackColor = True
        Me.txtHost.Properties.Appearance.Options.UseBorderColor = True
        Me.txtHost.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtHost.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtHost.Properties.AutoHeight = False
        Me.txtHost.Properties.MaxLength = 80
        Me.txtHost.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtHost.Size = New Drawing.Size(271, 26)
        Me.txtHost.TabIndex = 4
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl22.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseForeColor = True
        Me.LabelControl22.Location = New Point(27, 141)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New Drawing.Size(24, 17)
        Me.LabelControl22.TabIndex = 76
        Me.LabelControl22.Text = "Port"
        '
        'txtPort
        '
        Me.txtPort.EditValue = ""
        Me.txtPort.EnterMoveNextControl = True
        Me.txtPort.Location = New Point(126, 138)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtPort.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPort.Properties.Appearance.Options.UseBackColor = True
        Me.txtPort.Properties.Appearance.Options.UseBorderColor = True
        Me.txtPort.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtPort.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtPort.Properties.AutoHeight = False
        Me.txtPort.Properties.MaxLength = 80
        Me.txtPort.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtPort.Size = New Drawing.Size(271, 26)
        Me.txtPort.TabIndex = 3
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl21.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.Location = New Point(29, 108)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New Drawing.Size(26, 17)
        Me.LabelControl21.TabIndex = 74
        Me.LabelControl21.Text = "Şifre"
        '
        'txtEpostaSifre
        '
        Me.txtEpostaSifre.EditValue = ""
        Me.txtEpostaSifre.EnterMoveNextControl = True
        Me.txtEpostaSifre.Location = New Point(126, 105)
        Me.txtEpostaSifre.Name = "txtEpostaSifre"
        Me.txtEpostaSifre.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtEpostaSifre.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEpostaSifre.Properties.Appearance.Options.UseBackColor = True
        Me.txtEpostaSifre.Properties.Appearance.Options.UseBorderColor = True
        Me.txtEpostaSifre.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtEpostaSifre.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtEpostaSifre.Properties.AutoHeight = False
        Me.txtEpostaSifre.Properties.MaxLength = 80
        Me.txtEpostaSifre.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtEpostaSifre.Size = New Drawing.Size(271, 26)
        Me.txtEpostaSifre.TabIndex = 2
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl20.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Location = New Point(27, 77)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New Drawing.Size(44, 17)
        Me.LabelControl20.TabIndex = 72
        Me.LabelControl20.Text = "E-Posta"
        '
        'txtEposta
        '
        Me.txtEposta.EditValue = ""
        Me.txtEposta.EnterMoveNextControl = True
        Me.txtEposta.Location = New Point(126, 74)
        Me.txtEposta.Name = "txtEposta"
        Me.txtEposta.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtEposta.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEposta.Properties.Appearance.Options.UseBackColor = True
        Me.txtEposta.Properties.Appearance.Options.UseBorderColor = True
        Me.txtEposta.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtEposta.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtEposta.Properties.AutoHeight = False
        Me.txtEposta.Properties.MaxLength = 80
        Me.txtEposta.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtEposta.Size = New Drawing.Size(271, 26)
        Me.txtEposta.TabIndex = 1
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl18.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.Location = New Point(27, 45)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New Drawing.Size(70, 17)
        Me.LabelControl18.TabIndex = 71
        Me.LabelControl18.Text = "Görünen Ad"
        '
        'txtEpostaAd
        '
        Me.txtEpostaAd.EditValue = ""
        Me.txtEpostaAd.EnterMoveNextControl = True
        Me.txtEpostaAd.Location = New Point(126, 42)
        Me.txtEpostaAd.Name = "txtEpostaAd"
        Me.txtEpostaAd.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtEpostaAd.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEpostaAd.Properties.Appearance.Options.UseBackColor = True
        Me.txtEpostaAd.Properties.Appearance.Options.UseBorderColor = True
        Me.txtEpostaAd.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtEpostaAd.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtEpostaAd.Properties.AutoHeight = False
        Me.txtEpostaAd.Properties.MaxLength = 80
        Me.txtEpostaAd.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtEpostaAd.Size = New Drawing.Size(271, 26)
        Me.txtEpostaAd.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtgorev)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.txtKisitKodu)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.txtDepartmanProfil)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.txtSifre)
        Me.GroupControl2.Controls.Add(Me.txtKulkod)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtSevNo)
        Me.GroupControl2.Controls.Add(Me.txtGrupKod)
        Me.GroupControl2.Controls.Add(Me.txtYetkiKodu)
        Me.GroupControl2.Dock = DockStyle.Top
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl2.Location = New Point(0, 240)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New Drawing.Size(915, 157)
        Me.GroupControl2.TabIndex = 74
        Me.GroupControl2.Text = "Profil Bilgileri"
        '
        'txtgorev
        '
        Me.txtgorev.EditValue = ""
        Me.txtgorev.EnterMoveNextControl = True
        Me.txtgorev.Location = New Point(126, 117)
        Me.txtgorev.Name = "txtgorev"
        Me.txtgorev.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtgorev.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtgorev.Properties.Appearance.Options.UseBackColor = True
        Me.txtgorev.Properties.Appearance.Options.UseBorderColor = True
        Me.txtgorev.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtgorev.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtgorev.Properties.AutoHeight = False
        Me.txtgorev.Properties.MaxLength = 80
        Me.txtgorev.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtgorev.Properties.ReadOnly = True
        Me.txtgorev.Size = New Drawing.Size(271, 26)
        Me.txtgorev.TabIndex = 79
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl13.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New Point(11, 121)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New Drawing.Size(35, 17)
        Me.LabelControl13.TabIndex = 80
        Me.LabelControl13.Text = "Görev"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl12.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New Point(472, 121)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New Drawing.Size(59, 17)
        Me.LabelControl12.TabIndex = 78
        Me.LabelControl12.Text = "Kısıt Kodu"
        '
        'txtKisitKodu
        '
        Me.txtKisitKodu.EditValue = ""
        Me.txtKisitKodu.Location = New Point(567, 117)
        Me.txtKisitKodu.Name = "txtKisitKodu"
        Me.txtKisitKodu.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtKisitKodu.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKisitKodu.Properties.Appearance.Options.UseBackColor = True
        Me.txtKisitKodu.Properties.Appearance.Options.UseBorderColor = True
        Me.txtKisitKodu.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtKisitKodu.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtKisitKodu.Properties.AutoHeight = False
        Me.txtKisitKodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtKisitKodu.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("YETBAGRUPID", "YETBAGRUPID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("YETBAGACIKLAMA", "YETBAGACIKLAMA")})
        Me.txtKisitKodu.Properties.MaxLength = 80
        Me.txtKisitKodu.Properties.NullText = ""
        Me.txtKisitKodu.Properties.ReadOnly = True
        Me.txtKisitKodu.Size = New Drawing.Size(307, 26)
        Me.txtKisitKodu.TabIndex = 77
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl1.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New Point(472, 89)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New Drawing.Size(62, 17)
        Me.LabelControl1.TabIndex = 76
        Me.LabelControl1.Text = "Yetki Kodu"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl9.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New Point(472, 57)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New Drawing.Size(64, 17)
        Me.LabelControl9.TabIndex = 74
        Me.LabelControl9.Text = "Grup Kodu"
        '
        'txtDepartmanProfil
        '
        Me.txtDepartmanProfil.EditValue = ""
        Me.txtDepartmanProfil.EnterMoveNextControl = True
        Me.txtDepartmanProfil.Location = New Point(567, 21)
        Me.txtDepartmanProfil.Name = "txtDepartmanProfil"
        Me.txtDepartmanProfil.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtDepartmanProfil.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDepartmanProfil.Properties.Appearance.Options.UseBackColor = True
        Me.txtDepartmanProfil.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDepartmanProfil.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtDepartmanProfil.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtDepartmanProfil.Properties.AutoHeight = False
        Me.txtDepartmanProfil.Properties.MaxLength = 80
        Me.txtDepartmanProfil.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtDepartmanProfil.Properties.ReadOnly = True
        Me.txtDepartmanProfil.Size = New Drawing.Size(307, 26)
        Me.txtDepartmanProfil.TabIndex = 71
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl4.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New Point(472, 25)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New Drawing.Size(65, 17)
        Me.LabelControl4.TabIndex = 72
        Me.LabelControl4.Text = "Departman"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl5.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New Point(11, 88)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New Drawing.Size(58, 17)
        Me.LabelControl5.TabIndex = 70
        Me.LabelControl5.Text = "Seviye No"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl3.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New Point(11, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New Drawing.Size(82, 17)
        Me.LabelControl3.TabIndex = 67
        Me.LabelControl3.Text = "Kullanıcı Kodu"
        '
        'txtSifre
        '
        Me.txtSifre.EditValue = ""
        Me.txtSifre.EnterMoveNextControl = True
        Me.txtSifre.Location = New Point(126, 53)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtSifre.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSifre.Properties.Appearance.Options.UseBackColor = True
        Me.txtSifre.Properties.Appearance.Options.UseBorderColor = True
        Me.txtSifre.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), Drawing.Image)
        Me.txtSifre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtSifre.Properties.MaxLength = 80
        Me.txtSifre.Properties.ReadOnly = True
        Me.txtSifre.Properties.UseSystemPasswordChar = True
        Me.txtSifre.Size = New Drawing.Size(271, 26)
        ToolTipTitleItem3.ImageOptions.Image = CType(resources.GetObject("resource.Image"), Drawing.Image)
        ToolTipTitleItem3.Text = "Yeni Şifre"
        ToolTipItem2.Text = "Şifrenizi Değiştirmek İçin Tıklayınız .."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.txtSifre.SuperTip = SuperToolTip3
        Me.txtSifre.TabIndex = 66
        '
        'txtKulkod
        '
        Me.txtKulkod.EditValue = ""
        Me.txtKulkod.EnterMoveNextControl = True
        Me.txtKulkod.Location = New Point(126, 21)
        Me.txtKulkod.Name = "txtKulkod"
        Me.txtKulkod.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtKulkod.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKulkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtKulkod.Properties.Appearance.Options.UseBorderColor = True
        Me.txtKulkod.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtKulkod.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtKulkod.Properties.AutoHeight = False
        Me.txtKulkod.Properties.MaxLength = 80
        Me.txtKulkod.Properties.ReadOnly = True
        Me.txtKulkod.Size = New Drawing.Size(271, 26)
        Me.txtKulkod.TabIndex = 65
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl2.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New Point(11, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New Drawing.Size(26, 17)
        Me.LabelControl2.TabIndex = 68
        Me.LabelControl2.Text = "Şifre"
        '
        'txtSevNo
        '
        Me.txtSevNo.EditValue = ""
        Me.txtSevNo.Location = New Point(126, 85)
        Me.txtSevNo.Name = "txtSevNo"
        Me.txtSevNo.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtSevNo.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSevNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSevNo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtSevNo.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtSevNo.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtSevNo.Properties.AutoHeight = False
        Me.txtSevNo.Properties.MaxLength = 80
        Me.txtSevNo.Properties.ReadOnly = True
        Me.txtSevNo.Size = New Drawing.Size(271, 26)
        Me.txtSevNo.TabIndex = 69
        '
        'txtGrupKod
        '
        Me.txtGrupKod.EditValue = ""
        Me.txtGrupKod.Location = New Point(567, 53)
        Me.txtGrupKod.Name = "txtGrupKod"
        Me.txtGrupKod.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtGrupKod.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtGrupKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtGrupKod.Properties.Appearance.Options.UseBorderColor = True
        Me.txtGrupKod.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtGrupKod.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtGrupKod.Properties.AutoHeight = False
        Me.txtGrupKod.Properties.MaxLength = 80
        Me.txtGrupKod.Properties.NullText = "Lütfen İsim ve Soyisim Giriniz"
        Me.txtGrupKod.Properties.ReadOnly = True
        Me.txtGrupKod.Size = New Drawing.Size(307, 26)
        Me.txtGrupKod.TabIndex = 73
        '
        'txtYetkiKodu
        '
        Me.txtYetkiKodu.EditValue = ""
        Me.txtYetkiKodu.Location = New Point(567, 85)
        Me.txtYetkiKodu.Name = "txtYetkiKodu"
        Me.txtYetkiKodu.Properties.Appearance.BackColor = Drawing.Color.White
        Me.txtYetkiKodu.Properties.Appearance.BorderColor = Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtYetkiKodu.Properties.Appearance.Options.UseBackColor = True
        Me.txtYetkiKodu.Properties.Appearance.Options.UseBorderColor = True
        Me.txtYetkiKodu.Properties.AppearanceReadOnly.BackColor = Drawing.Color.LightYellow
        Me.txtYetkiKodu.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtYetkiKodu.Properties.AutoHeight = False
        Me.txtYetkiKodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtYetkiKodu.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("YETBAGRUPID", "YETBAGRUPID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("YETBAGACIKLAMA", "YETBAGACIKLAMA")})
        Me.txtYetkiKodu.Properties.MaxLength = 80
        Me.txtYetkiKodu.Properties.NullText = ""
        Me.txtYetkiKodu.Properties.ReadOnly = True
        Me.txtYetkiKodu.Size = New Drawing.Size(307, 26)
        Me.txtYetkiKodu.TabIndex = 75
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.checkAdmin)
        Me.PanelControl2.Controls.Add(Me.checkYonetici)
        Me.PanelControl2.Controls.Add(Me.picFoto)
        Me.PanelControl2.Controls.Add(Me.picBanner)
        Me.PanelControl2.Controls.Add(Me.txtKulAdi)
        Me.PanelControl2.Controls.Add(Me.txtdepartman)
        Me.PanelControl2.Dock = DockStyle.Top
        Me.PanelControl2.Location = New Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New Drawing.Size(915, 240)
        Me.PanelControl2.TabIndex = 75
        '
        'checkAdmin
        '
        Me.checkAdmin.Location = New Point(827, 138)
        Me.checkAdmin.MenuManager = Me.BarManager1
        Me.checkAdmin.Name = "checkAdmin"
        Me.checkAdmin.Properties.Caption = "Admin"
        Me.checkAdmin.Properties.ReadOnly = True
        Me.checkAdmin.Size = New Drawing.Size(75, 20)
        Me.checkAdmin.TabIndex = 74
        '
        'checkYonetici
        '
        Me.checkYonetici.Location = New Point(827, 112)
        Me.checkYonetici.MenuManager = Me.BarManager1
        Me.checkYonetici.Name = "checkYonetici"
        Me.checkYonetici.Properties.Caption = "Yönetici"
        Me.checkYonetici.Properties.ReadOnly = True
        Me.checkYonetici.Size = New Drawing.Size(75, 20)
        Me.checkYonetici.TabIndex = 73
        '
        'txtKulAdi
        '
        Me.txtKulAdi.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtKulAdi.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.txtKulAdi.Appearance.Options.UseFont = True
        Me.txtKulAdi.Appearance.Options.UseForeColor = True
        Me.txtKulAdi.Location = New Point(220, 113)
        Me.txtKulAdi.Name = "txtKulAdi"
        Me.txtKulAdi.Size = New Drawing.Size(26, 17)
        Me.txtKulAdi.TabIndex = 71
        Me.txtKulAdi.Text = "İsim"
        '
        'txtdepartman
        '
        Me.txtdepartman.Appearance.Font = New Drawing.Font("Segoe UI", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtdepartman.Appearance.ForeColor = Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.txtdepartman.Appearance.Options.UseFont = True
        Me.txtdepartman.Appearance.Options.UseForeColor = True
        Me.txtdepartman.Location = New Point(220, 143)
        Me.txtdepartman.Name = "txtdepartman"
        Me.txtdepartman.Size = New Drawing.Size(65, 17)
        Me.txtdepartman.TabIndex = 72
        Me.txtdepartman.Text = "Departman"
        '
        'tabGorev
        '
        Me.tabGorev.Controls.Add(Me.GridControl3)
        Me.tabGorev.ImageOptions.Image = CType(resources.GetObject("tabGorev.ImageOptions.Image"), Drawing.Image)
        Me.tabGorev.Name = "tabGorev"
        Me.tabGorev.Size = New Drawing.Size(915, 683)
        Me.tabGorev.Text = "Görevlerim"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = DockStyle.Fill
        Me.GridControl3.Location = New Point(0, 0)
        Me.GridControl3.MainView = Me.GridViewGorevList
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New Drawing.Size(915, 683)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGorevList})
        '
        'GridViewGorevList
        '
        Me.GridViewGorevList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewGorevList.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewGorevList.ColumnPanelRowHeight = 35
        Me.GridViewGorevList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.GridViewGorevList.GridControl = Me.GridControl3
        Me.GridViewGorevList.IndicatorWidth = 45
        Me.GridViewGorevList.Name = "GridViewGorevList"
        Me.GridViewGorevList.OptionsBehavior.Editable = False
        Me.GridViewGorevList.OptionsView.ShowAutoFilterRow = True
        Me.GridViewGorevList.OptionsView.ShowFooter = True
        Me.GridViewGorevList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "id"
        Me.GridColumn8.FieldName = "SERTIPID"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Görev Açıklaması"
        Me.GridColumn9.FieldName = "DEPACIKLAMA"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsFilter.AllowFilter = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Tip"
        Me.GridColumn10.FieldName = "SERTIPTIPI"
        Me.GridColumn10.Name = "GridColumn10"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisible = False
        Me.XtraTabPage3.Size = New Drawing.Size(915, 683)
        Me.XtraTabPage3.Text = "Genel Ayarlar"
        '
        'BunifuElipse1
        '
        Me.BunifuElipse1.ElipseRadius = 50
        Me.BunifuElipse1.TargetControl = Me.picFoto
        '
        'FrmProfil
        '
        Me.Appearance.BackColor = Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New Drawing.Size(917, 735)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmProfil.IconOptions.Image"), Drawing.Image)
        Me.MaximizeBox = False
        Me.Name = "FrmProfil"
        Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profilim"
        CType(Me.BarManager1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBanner.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl4, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GridControl2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl3, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, ComponentModel.ISupportInitialize).EndInit()
        Me.tabAcilisEkranlari.ResumeLayout(False)
        CType(Me.grpAcilisSecilenler, ComponentModel.ISupportInitialize).EndInit()
        Me.grpAcilisSecilenler.ResumeLayout(False)
        CType(Me.GridControlAcilis, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAcilis, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelAcilisButonlar, ComponentModel.ISupportInitialize).EndInit()
        Me.panelAcilisButonlar.ResumeLayout(False)
        CType(Me.grpAcilisKaynak, ComponentModel.ISupportInitialize).EndInit()
        Me.grpAcilisKaynak.ResumeLayout(False)
        CType(Me.GridControlAcilisKaynak, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAcilisKaynak, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GroupControl5, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtOzkod1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtImza.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkSSL.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHost.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEpostaSifre.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEposta.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEpostaAd.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtgorev.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisitKodu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartmanProfil.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSifre.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKulkod.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSevNo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupKod.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYetkiKodu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.checkAdmin.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkYonetici.Properties, ComponentModel.ISupportInitialize).EndInit()
        Me.tabGorev.ResumeLayout(False)
        CType(Me.GridControl3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGorevList, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
