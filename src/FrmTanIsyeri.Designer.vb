<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTanIsyeri
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Form Designer
    'It can be modified using the Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTanIsyeri))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubeKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDurum = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriYetkili3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriUnvani3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriYetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriUnvani = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriYetkili2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriUnvani2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriSicilNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsyeriVergiHesapNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriMukellefSekli = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriVergiDairesiKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriSirketTur = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriVergiDairesiAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriFaaliyetTur = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriHukukiYapisi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriIl = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriOzelKod5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriOzelKod4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriOzelKod2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriOzelKod3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriOzelKod1 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriAcik1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriAcik3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriAcik5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsyeriAcik4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsyeriAcik2 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsyeriSeviyeNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriYetkili3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriUnvani3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriYetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriUnvani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriYetkili2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriUnvani2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriSicilNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtIsyeriVergiHesapNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriMukellefSekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriVergiDairesiKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriSirketTur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriVergiDairesiAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriFaaliyetTur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriHukukiYapisi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriIl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtIsyeriOzelKod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriOzelKod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriOzelKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriOzelKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriOzelKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtIsyeriAcik1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriAcik3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriAcik5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriAcik4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsyeriAcik2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtIsyeriSeviyeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnListe, Me.btnSil, Me.btnSubeKapat, Me.btnYeni})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSubeKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = Global.AllaRex.My.Resources.Resources.save_16x16
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet ve Yeni"
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = Global.AllaRex.My.Resources.Resources.saveandnew_16x16
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 5
        Me.btnYeni.ImageOptions.Image = Global.AllaRex.My.Resources.Resources.additem_16x16
        Me.btnYeni.ImageOptions.LargeImage = Global.AllaRex.My.Resources.Resources.additem_32x32
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 3
        Me.btnSil.ImageOptions.Image = Global.AllaRex.My.Resources.Resources.deletelist_16x16
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 2
        Me.btnListe.ImageOptions.Image = Global.AllaRex.My.Resources.Resources.chartsshowlegend_16x161
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnListe.Name = "btnListe"
        '
        'btnSubeKapat
        '
        Me.btnSubeKapat.Caption = "Kapat"
        Me.btnSubeKapat.Id = 4
        Me.btnSubeKapat.ImageOptions.Image = Global.AllaRex.My.Resources.Resources.close_16x16
        Me.btnSubeKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnSubeKapat.Name = "btnSubeKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(737, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 538)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(737, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 514)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(737, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 514)
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = Global.AllaRex.My.Resources.Resources.pageinfo_16x16
        Me.GroupControl1.Controls.Add(Me.txtDurum)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriYetkili3)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriUnvani3)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriYetkili)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriUnvani)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriYetkili2)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriUnvani2)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriSicilNo)
        Me.GroupControl1.Controls.Add(Me.txtIsyeriKodu)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(377, 255)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Temel Bilgiler"
        '
        'txtDurum
        '
        Me.txtDurum.Enabled = False
        Me.txtDurum.Location = New System.Drawing.Point(268, 35)
        Me.txtDurum.MenuManager = Me.BarManager1
        Me.txtDurum.Name = "txtDurum"
        Me.txtDurum.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtDurum.Properties.Appearance.Options.UseBackColor = True
        Me.txtDurum.Properties.ReadOnly = True
        Me.txtDurum.Size = New System.Drawing.Size(86, 20)
        Me.txtDurum.TabIndex = 24
        '
        'txtIsyeriYetkili3
        '
        Me.txtIsyeriYetkili3.Location = New System.Drawing.Point(109, 217)
        Me.txtIsyeriYetkili3.Name = "txtIsyeriYetkili3"
        Me.txtIsyeriYetkili3.Properties.MaxLength = 80
        Me.txtIsyeriYetkili3.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriYetkili3.TabIndex = 7
        '
        'txtIsyeriUnvani3
        '
        Me.txtIsyeriUnvani3.Location = New System.Drawing.Point(109, 113)
        Me.txtIsyeriUnvani3.Name = "txtIsyeriUnvani3"
        Me.txtIsyeriUnvani3.Properties.MaxLength = 80
        Me.txtIsyeriUnvani3.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriUnvani3.TabIndex = 3
        '
        'txtIsyeriYetkili
        '
        Me.txtIsyeriYetkili.Location = New System.Drawing.Point(109, 165)
        Me.txtIsyeriYetkili.Name = "txtIsyeriYetkili"
        Me.txtIsyeriYetkili.Properties.MaxLength = 80
        Me.txtIsyeriYetkili.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriYetkili.TabIndex = 5
        '
        'txtIsyeriUnvani
        '
        Me.txtIsyeriUnvani.Location = New System.Drawing.Point(109, 61)
        Me.txtIsyeriUnvani.Name = "txtIsyeriUnvani"
        Me.txtIsyeriUnvani.Properties.MaxLength = 80
        Me.txtIsyeriUnvani.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriUnvani.TabIndex = 1
        '
        'txtIsyeriYetkili2
        '
        Me.txtIsyeriYetkili2.Location = New System.Drawing.Point(109, 191)
        Me.txtIsyeriYetkili2.Name = "txtIsyeriYetkili2"
        Me.txtIsyeriYetkili2.Properties.MaxLength = 80
        Me.txtIsyeriYetkili2.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriYetkili2.TabIndex = 6
        '
        'txtIsyeriUnvani2
        '
        Me.txtIsyeriUnvani2.Location = New System.Drawing.Point(109, 87)
        Me.txtIsyeriUnvani2.Name = "txtIsyeriUnvani2"
        Me.txtIsyeriUnvani2.Properties.MaxLength = 80
        Me.txtIsyeriUnvani2.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriUnvani2.TabIndex = 2
        '
        'txtIsyeriSicilNo
        '
        Me.txtIsyeriSicilNo.Location = New System.Drawing.Point(109, 139)
        Me.txtIsyeriSicilNo.Name = "txtIsyeriSicilNo"
        Me.txtIsyeriSicilNo.Properties.MaxLength = 80
        Me.txtIsyeriSicilNo.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriSicilNo.TabIndex = 4
        '
        'txtIsyeriKodu
        '
        Me.txtIsyeriKodu.Location = New System.Drawing.Point(109, 35)
        Me.txtIsyeriKodu.MenuManager = Me.BarManager1
        Me.txtIsyeriKodu.Name = "txtIsyeriKodu"
        Me.txtIsyeriKodu.Properties.MaxLength = 40
        Me.txtIsyeriKodu.Size = New System.Drawing.Size(153, 20)
        Me.txtIsyeriKodu.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 220)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl8.TabIndex = 15
        Me.LabelControl8.Text = "Yetkili 3"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 194)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "Yetkili 2"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 168)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl6.TabIndex = 13
        Me.LabelControl6.Text = "Yetkili"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 142)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl5.TabIndex = 12
        Me.LabelControl5.Text = "Sicil No"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 116)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Ünvan 3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 90)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "Ünvan 2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "Ünvanı"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "İşyeri Kodu"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriVergiHesapNo)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriMukellefSekli)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriVergiDairesiKodu)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriSirketTur)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriVergiDairesiAdi)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriFaaliyetTur)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriHukukiYapisi)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.txtIsyeriIl)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 255)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(377, 259)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Şirket Bilgileri"
        '
        'txtIsyeriVergiHesapNo
        '
        Me.txtIsyeriVergiHesapNo.Location = New System.Drawing.Point(109, 224)
        Me.txtIsyeriVergiHesapNo.Name = "txtIsyeriVergiHesapNo"
        Me.txtIsyeriVergiHesapNo.Properties.MaxLength = 40
        Me.txtIsyeriVergiHesapNo.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriVergiHesapNo.TabIndex = 7
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(10, 45)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl9.TabIndex = 8
        Me.LabelControl9.Text = "İl/İlçe"
        '
        'txtIsyeriMukellefSekli
        '
        Me.txtIsyeriMukellefSekli.Location = New System.Drawing.Point(109, 120)
        Me.txtIsyeriMukellefSekli.Name = "txtIsyeriMukellefSekli"
        Me.txtIsyeriMukellefSekli.Properties.MaxLength = 80
        Me.txtIsyeriMukellefSekli.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriMukellefSekli.TabIndex = 3
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 71)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl10.TabIndex = 9
        Me.LabelControl10.Text = "Şirket Türü"
        '
        'txtIsyeriVergiDairesiKodu
        '
        Me.txtIsyeriVergiDairesiKodu.Location = New System.Drawing.Point(109, 172)
        Me.txtIsyeriVergiDairesiKodu.Name = "txtIsyeriVergiDairesiKodu"
        Me.txtIsyeriVergiDairesiKodu.Properties.MaxLength = 40
        Me.txtIsyeriVergiDairesiKodu.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriVergiDairesiKodu.TabIndex = 5
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(10, 97)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "Faaliyet Türü"
        '
        'txtIsyeriSirketTur
        '
        Me.txtIsyeriSirketTur.Location = New System.Drawing.Point(109, 68)
        Me.txtIsyeriSirketTur.Name = "txtIsyeriSirketTur"
        Me.txtIsyeriSirketTur.Properties.MaxLength = 80
        Me.txtIsyeriSirketTur.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriSirketTur.TabIndex = 1
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(10, 123)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl12.TabIndex = 11
        Me.LabelControl12.Text = "Mükellef Şekli"
        '
        'txtIsyeriVergiDairesiAdi
        '
        Me.txtIsyeriVergiDairesiAdi.Location = New System.Drawing.Point(109, 198)
        Me.txtIsyeriVergiDairesiAdi.Name = "txtIsyeriVergiDairesiAdi"
        Me.txtIsyeriVergiDairesiAdi.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriVergiDairesiAdi.TabIndex = 6
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(10, 149)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl13.TabIndex = 12
        Me.LabelControl13.Text = "Hukuki Yapısı"
        '
        'txtIsyeriFaaliyetTur
        '
        Me.txtIsyeriFaaliyetTur.Location = New System.Drawing.Point(109, 94)
        Me.txtIsyeriFaaliyetTur.Name = "txtIsyeriFaaliyetTur"
        Me.txtIsyeriFaaliyetTur.Properties.MaxLength = 80
        Me.txtIsyeriFaaliyetTur.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriFaaliyetTur.TabIndex = 2
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 175)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Vergi Dairesi Kodu"
        '
        'txtIsyeriHukukiYapisi
        '
        Me.txtIsyeriHukukiYapisi.Location = New System.Drawing.Point(109, 146)
        Me.txtIsyeriHukukiYapisi.Name = "txtIsyeriHukukiYapisi"
        Me.txtIsyeriHukukiYapisi.Properties.MaxLength = 80
        Me.txtIsyeriHukukiYapisi.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriHukukiYapisi.TabIndex = 4
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(10, 201)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl15.TabIndex = 14
        Me.LabelControl15.Text = "Vergi Dairesi Adı"
        '
        'txtIsyeriIl
        '
        Me.txtIsyeriIl.Location = New System.Drawing.Point(109, 42)
        Me.txtIsyeriIl.Name = "txtIsyeriIl"
        Me.txtIsyeriIl.Properties.MaxLength = 80
        Me.txtIsyeriIl.Size = New System.Drawing.Size(245, 20)
        Me.txtIsyeriIl.TabIndex = 0
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 227)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl16.TabIndex = 15
        Me.LabelControl16.Text = "Vergi Hesap No"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = Global.AllaRex.My.Resources.Resources.publicfix_16x16
        Me.GroupControl3.Controls.Add(Me.LabelControl21)
        Me.GroupControl3.Controls.Add(Me.LabelControl20)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.txtIsyeriOzelKod5)
        Me.GroupControl3.Controls.Add(Me.txtIsyeriOzelKod4)
        Me.GroupControl3.Controls.Add(Me.txtIsyeriOzelKod2)
        Me.GroupControl3.Controls.Add(Me.LabelControl19)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Controls.Add(Me.txtIsyeriOzelKod3)
        Me.GroupControl3.Controls.Add(Me.txtIsyeriOzelKod1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(356, 172)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Özel Kodlar"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(12, 142)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl21.TabIndex = 9
        Me.LabelControl21.Text = "Özel Kod 5"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(12, 116)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl20.TabIndex = 8
        Me.LabelControl20.Text = "Özel Kod 4"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl18.TabIndex = 6
        Me.LabelControl18.Text = "Özel Kod 2"
        '
        'txtIsyeriOzelKod5
        '
        Me.txtIsyeriOzelKod5.Location = New System.Drawing.Point(86, 139)
        Me.txtIsyeriOzelKod5.Name = "txtIsyeriOzelKod5"
        Me.txtIsyeriOzelKod5.Properties.MaxLength = 40
        Me.txtIsyeriOzelKod5.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriOzelKod5.TabIndex = 4
        '
        'txtIsyeriOzelKod4
        '
        Me.txtIsyeriOzelKod4.Location = New System.Drawing.Point(86, 113)
        Me.txtIsyeriOzelKod4.Name = "txtIsyeriOzelKod4"
        Me.txtIsyeriOzelKod4.Properties.MaxLength = 40
        Me.txtIsyeriOzelKod4.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriOzelKod4.TabIndex = 3
        '
        'txtIsyeriOzelKod2
        '
        Me.txtIsyeriOzelKod2.Location = New System.Drawing.Point(86, 61)
        Me.txtIsyeriOzelKod2.Name = "txtIsyeriOzelKod2"
        Me.txtIsyeriOzelKod2.Properties.MaxLength = 40
        Me.txtIsyeriOzelKod2.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriOzelKod2.TabIndex = 1
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl19.TabIndex = 7
        Me.LabelControl19.Text = "Özel Kod 3"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl17.TabIndex = 5
        Me.LabelControl17.Text = "Özel Kod 1"
        '
        'txtIsyeriOzelKod3
        '
        Me.txtIsyeriOzelKod3.Location = New System.Drawing.Point(86, 87)
        Me.txtIsyeriOzelKod3.Name = "txtIsyeriOzelKod3"
        Me.txtIsyeriOzelKod3.Properties.MaxLength = 40
        Me.txtIsyeriOzelKod3.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriOzelKod3.TabIndex = 2
        '
        'txtIsyeriOzelKod1
        '
        Me.txtIsyeriOzelKod1.Location = New System.Drawing.Point(86, 35)
        Me.txtIsyeriOzelKod1.MenuManager = Me.BarManager1
        Me.txtIsyeriOzelKod1.Name = "txtIsyeriOzelKod1"
        Me.txtIsyeriOzelKod1.Properties.MaxLength = 40
        Me.txtIsyeriOzelKod1.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriOzelKod1.TabIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = Global.AllaRex.My.Resources.Resources.pielabelstooltips_16x16
        Me.GroupControl4.Controls.Add(Me.LabelControl26)
        Me.GroupControl4.Controls.Add(Me.txtIsyeriAcik1)
        Me.GroupControl4.Controls.Add(Me.LabelControl25)
        Me.GroupControl4.Controls.Add(Me.txtIsyeriAcik3)
        Me.GroupControl4.Controls.Add(Me.LabelControl24)
        Me.GroupControl4.Controls.Add(Me.LabelControl22)
        Me.GroupControl4.Controls.Add(Me.txtIsyeriAcik5)
        Me.GroupControl4.Controls.Add(Me.LabelControl23)
        Me.GroupControl4.Controls.Add(Me.txtIsyeriAcik4)
        Me.GroupControl4.Controls.Add(Me.txtIsyeriAcik2)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl4.Location = New System.Drawing.Point(2, 174)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(356, 176)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "Açıklamalar"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(10, 142)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl26.TabIndex = 9
        Me.LabelControl26.Text = "Açıklama 5"
        '
        'txtIsyeriAcik1
        '
        Me.txtIsyeriAcik1.Location = New System.Drawing.Point(86, 35)
        Me.txtIsyeriAcik1.Name = "txtIsyeriAcik1"
        Me.txtIsyeriAcik1.Properties.MaxLength = 80
        Me.txtIsyeriAcik1.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriAcik1.TabIndex = 0
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(10, 116)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl25.TabIndex = 8
        Me.LabelControl25.Text = "Açıklama 4"
        '
        'txtIsyeriAcik3
        '
        Me.txtIsyeriAcik3.Location = New System.Drawing.Point(86, 87)
        Me.txtIsyeriAcik3.Name = "txtIsyeriAcik3"
        Me.txtIsyeriAcik3.Properties.MaxLength = 80
        Me.txtIsyeriAcik3.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriAcik3.TabIndex = 2
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(10, 64)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl24.TabIndex = 6
        Me.LabelControl24.Text = "Açıklama 2"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(10, 38)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl22.TabIndex = 5
        Me.LabelControl22.Text = "Açıklama 1"
        '
        'txtIsyeriAcik5
        '
        Me.txtIsyeriAcik5.Location = New System.Drawing.Point(86, 139)
        Me.txtIsyeriAcik5.Name = "txtIsyeriAcik5"
        Me.txtIsyeriAcik5.Properties.MaxLength = 80
        Me.txtIsyeriAcik5.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriAcik5.TabIndex = 4
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(10, 90)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl23.TabIndex = 7
        Me.LabelControl23.Text = "Açıklama 3"
        '
        'txtIsyeriAcik4
        '
        Me.txtIsyeriAcik4.Location = New System.Drawing.Point(86, 113)
        Me.txtIsyeriAcik4.Name = "txtIsyeriAcik4"
        Me.txtIsyeriAcik4.Properties.MaxLength = 80
        Me.txtIsyeriAcik4.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriAcik4.TabIndex = 3
        '
        'txtIsyeriAcik2
        '
        Me.txtIsyeriAcik2.Location = New System.Drawing.Point(86, 61)
        Me.txtIsyeriAcik2.Name = "txtIsyeriAcik2"
        Me.txtIsyeriAcik2.Properties.MaxLength = 80
        Me.txtIsyeriAcik2.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriAcik2.TabIndex = 1
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.txtIsyeriSeviyeNo)
        Me.GroupControl5.Controls.Add(Me.LabelControl27)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl5.Location = New System.Drawing.Point(2, 350)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(356, 162)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "Seviye Kontrolü"
        '
        'txtIsyeriSeviyeNo
        '
        Me.txtIsyeriSeviyeNo.Location = New System.Drawing.Point(86, 36)
        Me.txtIsyeriSeviyeNo.Name = "txtIsyeriSeviyeNo"
        Me.txtIsyeriSeviyeNo.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtIsyeriSeviyeNo.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtIsyeriSeviyeNo.Properties.ReadOnly = True
        Me.txtIsyeriSeviyeNo.Size = New System.Drawing.Size(242, 20)
        Me.txtIsyeriSeviyeNo.TabIndex = 0
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl27.TabIndex = 1
        Me.LabelControl27.Text = "Seviye No"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(377, 514)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Controls.Add(Me.GroupControl4)
        Me.PanelControl2.Controls.Add(Me.GroupControl5)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(377, 24)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(360, 514)
        Me.PanelControl2.TabIndex = 1
        '
        'FrmTanIsyeri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 538)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Image = Global.AllaRex.My.Resources.Resources.isyeri16
        Me.MaximizeBox = False
        Me.Name = "FrmTanIsyeri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşyeri Tanımlama"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtDurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriYetkili3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriUnvani3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriYetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriUnvani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriYetkili2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriUnvani2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriSicilNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtIsyeriVergiHesapNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriMukellefSekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriVergiDairesiKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriSirketTur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriVergiDairesiAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriFaaliyetTur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriHukukiYapisi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriIl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtIsyeriOzelKod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriOzelKod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriOzelKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriOzelKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriOzelKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtIsyeriAcik1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriAcik3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriAcik5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriAcik4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsyeriAcik2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtIsyeriSeviyeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIsyeriYetkili3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriUnvani3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriYetkili As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriUnvani As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriYetkili2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriUnvani2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriSicilNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriOzelKod5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriOzelKod4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriOzelKod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriOzelKod3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriOzelKod1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriAcik1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriAcik3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriAcik5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriAcik4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriAcik2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIsyeriVergiHesapNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriMukellefSekli As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriVergiDairesiKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriSirketTur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriVergiDairesiAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriFaaliyetTur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriHukukiYapisi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsyeriIl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubeKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtIsyeriSeviyeNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtDurum As DevExpress.XtraEditors.TextEdit
End Class
