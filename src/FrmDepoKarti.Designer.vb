<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDepoKarti
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDepoKarti))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnList = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetay = New DevExpress.XtraBars.BarSubItem()
        Me.btnKayitBilgi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIlk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSon = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepoadi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepoyetkilikodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepoyetkiliadi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepoadres1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepoadres2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepoadres3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepotelefon = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepoaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepoaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepoaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepoaciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.lblacik1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblacik2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblacik3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblacik4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepoaciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.lblacik5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdepofiyat = New DevExpress.XtraEditors.ButtonEdit()
        Me.durum = New DevExpress.XtraEditors.TextEdit()
        Me.txtdepoozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtdepoozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtdepoozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtdepoozkod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtdepoozkod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtdepokodu = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoyetkilikodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoyetkiliadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoadres1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoadres2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoadres3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepotelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoaciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoaciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepofiyat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoozkod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdepoozkod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtdepokodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnList, Me.btnDetay, Me.btnKayitBilgi, Me.btnKapat, Me.btnOnceki, Me.btnSonraki, Me.btnIlk, Me.btnSon, Me.btnKaydetYeni, Me.btnYazdir})
        Me.BarManager1.MaxItemId = 19
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnList, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDetay, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIlk, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOnceki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSonraki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSon), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 17
        Me.btnKaydetYeni.ImageOptions.Image = My.Resources.Resources.saveandnew_16x161
        Me.btnKaydetYeni.ImageOptions.LargeImage = My.Resources.Resources.saveandnew_32x321
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 3
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x16
        Me.btnYeni.ImageOptions.LargeImage = My.Resources.Resources.additem_32x32
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 4
        Me.btnSil.ImageOptions.Image = My.Resources.Resources.deletelist_16x16
        Me.btnSil.ImageOptions.LargeImage = My.Resources.Resources.deletelist_32x32
        Me.btnSil.Name = "btnSil"
        '
        'btnList
        '
        Me.btnList.Caption = "Liste"
        Me.btnList.Id = 5
        Me.btnList.ImageOptions.Image = CType(resources.GetObject("btnList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnList.ImageOptions.LargeImage = CType(resources.GetObject("btnList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnList.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnList.Name = "btnList"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 18
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x161
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x321
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnDetay
        '
        Me.btnDetay.Caption = "Detay"
        Me.btnDetay.Id = 6
        Me.btnDetay.ImageOptions.Image = CType(resources.GetObject("btnDetay.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetay.ImageOptions.LargeImage = CType(resources.GetObject("btnDetay.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDetay.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKayitBilgi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.btnDetay.Name = "btnDetay"
        '
        'btnKayitBilgi
        '
        Me.btnKayitBilgi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgi.Id = 7
        Me.btnKayitBilgi.ImageOptions.Image = My.Resources.Resources.editcontact_16x16
        Me.btnKayitBilgi.ImageOptions.LargeImage = My.Resources.Resources.editcontact_32x32
        Me.btnKayitBilgi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnKayitBilgi.Name = "btnKayitBilgi"
        '
        'btnIlk
        '
        Me.btnIlk.Caption = "İlk"
        Me.btnIlk.Id = 15
        Me.btnIlk.ImageOptions.Image = My.Resources.Resources.first_16x162
        Me.btnIlk.ImageOptions.LargeImage = My.Resources.Resources.first_32x321
        Me.btnIlk.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11))
        Me.btnIlk.Name = "btnIlk"
        '
        'btnOnceki
        '
        Me.btnOnceki.Caption = "Önceki"
        Me.btnOnceki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.btnOnceki.Id = 13
        Me.btnOnceki.ImageOptions.Image = My.Resources.Resources.prev_16x16
        Me.btnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnOnceki.Name = "btnOnceki"
        '
        'btnSonraki
        '
        Me.btnSonraki.Caption = "Sonraki"
        Me.btnSonraki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Left
        Me.btnSonraki.Id = 14
        Me.btnSonraki.ImageOptions.Image = My.Resources.Resources.next_16x16
        Me.btnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSonraki.Name = "btnSonraki"
        '
        'btnSon
        '
        Me.btnSon.Caption = "Son"
        Me.btnSon.Id = 16
        Me.btnSon.ImageOptions.Image = My.Resources.Resources.last_16x162
        Me.btnSon.ImageOptions.LargeImage = My.Resources.Resources.last_32x321
        Me.btnSon.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12))
        Me.btnSon.Name = "btnSon"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 8
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(833, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 393)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(833, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 369)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(833, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 369)
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl"})
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Depo Kodu"
        '
        'txtdepoadi
        '
        Me.txtdepoadi.EnterMoveNextControl = True
        Me.txtdepoadi.Location = New System.Drawing.Point(83, 63)
        Me.txtdepoadi.Name = "txtdepoadi"
        Me.txtdepoadi.Properties.MaxLength = 80
        Me.txtdepoadi.Size = New System.Drawing.Size(307, 20)
        Me.txtdepoadi.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 66)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Depo Adı"
        '
        'txtdepoyetkilikodu
        '
        Me.txtdepoyetkilikodu.EnterMoveNextControl = True
        Me.txtdepoyetkilikodu.Location = New System.Drawing.Point(83, 88)
        Me.txtdepoyetkilikodu.Name = "txtdepoyetkilikodu"
        Me.txtdepoyetkilikodu.Properties.MaxLength = 40
        Me.txtdepoyetkilikodu.Size = New System.Drawing.Size(307, 20)
        Me.txtdepoyetkilikodu.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 91)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Yetkili Kodu"
        '
        'txtdepoyetkiliadi
        '
        Me.txtdepoyetkiliadi.EnterMoveNextControl = True
        Me.txtdepoyetkiliadi.Location = New System.Drawing.Point(83, 113)
        Me.txtdepoyetkiliadi.Name = "txtdepoyetkiliadi"
        Me.txtdepoyetkiliadi.Properties.MaxLength = 80
        Me.txtdepoyetkiliadi.Size = New System.Drawing.Size(307, 20)
        Me.txtdepoyetkiliadi.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 116)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Yetkili Adı"
        '
        'txtdepoadres1
        '
        Me.txtdepoadres1.EnterMoveNextControl = True
        Me.txtdepoadres1.Location = New System.Drawing.Point(92, 38)
        Me.txtdepoadres1.Name = "txtdepoadres1"
        Me.txtdepoadres1.Properties.MaxLength = 80
        Me.txtdepoadres1.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoadres1.TabIndex = 0
        '
        'txtdepoadres2
        '
        Me.txtdepoadres2.EnterMoveNextControl = True
        Me.txtdepoadres2.Location = New System.Drawing.Point(92, 64)
        Me.txtdepoadres2.Name = "txtdepoadres2"
        Me.txtdepoadres2.Properties.MaxLength = 80
        Me.txtdepoadres2.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoadres2.TabIndex = 1
        '
        'txtdepoadres3
        '
        Me.txtdepoadres3.EnterMoveNextControl = True
        Me.txtdepoadres3.Location = New System.Drawing.Point(92, 90)
        Me.txtdepoadres3.Name = "txtdepoadres3"
        Me.txtdepoadres3.Properties.MaxLength = 80
        Me.txtdepoadres3.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoadres3.TabIndex = 2
        '
        'txtdepotelefon
        '
        Me.txtdepotelefon.EnterMoveNextControl = True
        Me.txtdepotelefon.Location = New System.Drawing.Point(92, 116)
        Me.txtdepotelefon.Name = "txtdepotelefon"
        Me.txtdepotelefon.Properties.MaxLength = 80
        Me.txtdepotelefon.Size = New System.Drawing.Size(299, 20)
        Me.txtdepotelefon.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 41)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "Adres 1"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(14, 67)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Adres 2"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(14, 93)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl7.TabIndex = 5
        Me.LabelControl7.Text = "Adres 3"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(14, 119)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "Telefon"
        '
        'txtdepoaciklama1
        '
        Me.txtdepoaciklama1.EnterMoveNextControl = True
        Me.txtdepoaciklama1.Location = New System.Drawing.Point(92, 32)
        Me.txtdepoaciklama1.Name = "txtdepoaciklama1"
        Me.txtdepoaciklama1.Properties.MaxLength = 80
        Me.txtdepoaciklama1.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoaciklama1.TabIndex = 0
        '
        'txtdepoaciklama2
        '
        Me.txtdepoaciklama2.EnterMoveNextControl = True
        Me.txtdepoaciklama2.Location = New System.Drawing.Point(92, 58)
        Me.txtdepoaciklama2.Name = "txtdepoaciklama2"
        Me.txtdepoaciklama2.Properties.MaxLength = 80
        Me.txtdepoaciklama2.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoaciklama2.TabIndex = 1
        '
        'txtdepoaciklama3
        '
        Me.txtdepoaciklama3.EnterMoveNextControl = True
        Me.txtdepoaciklama3.Location = New System.Drawing.Point(92, 84)
        Me.txtdepoaciklama3.Name = "txtdepoaciklama3"
        Me.txtdepoaciklama3.Properties.MaxLength = 80
        Me.txtdepoaciklama3.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoaciklama3.TabIndex = 2
        '
        'txtdepoaciklama4
        '
        Me.txtdepoaciklama4.EnterMoveNextControl = True
        Me.txtdepoaciklama4.Location = New System.Drawing.Point(92, 110)
        Me.txtdepoaciklama4.Name = "txtdepoaciklama4"
        Me.txtdepoaciklama4.Properties.MaxLength = 80
        Me.txtdepoaciklama4.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoaciklama4.TabIndex = 3
        '
        'lblacik1
        '
        Me.lblacik1.Location = New System.Drawing.Point(14, 35)
        Me.lblacik1.Name = "lblacik1"
        Me.lblacik1.Size = New System.Drawing.Size(50, 13)
        Me.lblacik1.TabIndex = 5
        Me.lblacik1.Text = "Açıklama 1"
        '
        'lblacik2
        '
        Me.lblacik2.Location = New System.Drawing.Point(14, 61)
        Me.lblacik2.Name = "lblacik2"
        Me.lblacik2.Size = New System.Drawing.Size(50, 13)
        Me.lblacik2.TabIndex = 5
        Me.lblacik2.Text = "Açıklama 2"
        '
        'lblacik3
        '
        Me.lblacik3.Location = New System.Drawing.Point(14, 87)
        Me.lblacik3.Name = "lblacik3"
        Me.lblacik3.Size = New System.Drawing.Size(50, 13)
        Me.lblacik3.TabIndex = 5
        Me.lblacik3.Text = "Açıklama 3"
        '
        'lblacik4
        '
        Me.lblacik4.Location = New System.Drawing.Point(14, 113)
        Me.lblacik4.Name = "lblacik4"
        Me.lblacik4.Size = New System.Drawing.Size(50, 13)
        Me.lblacik4.TabIndex = 5
        Me.lblacik4.Text = "Açıklama 4"
        '
        'txtdepoaciklama5
        '
        Me.txtdepoaciklama5.EnterMoveNextControl = True
        Me.txtdepoaciklama5.Location = New System.Drawing.Point(92, 136)
        Me.txtdepoaciklama5.Name = "txtdepoaciklama5"
        Me.txtdepoaciklama5.Properties.MaxLength = 80
        Me.txtdepoaciklama5.Size = New System.Drawing.Size(299, 20)
        Me.txtdepoaciklama5.TabIndex = 4
        '
        'lblacik5
        '
        Me.lblacik5.Location = New System.Drawing.Point(14, 139)
        Me.lblacik5.Name = "lblacik5"
        Me.lblacik5.Size = New System.Drawing.Size(50, 13)
        Me.lblacik5.TabIndex = 5
        Me.lblacik5.Text = "Açıklama 5"
        '
        'lblozkod1
        '
        Me.lblozkod1.Location = New System.Drawing.Point(7, 35)
        Me.lblozkod1.Name = "lblozkod1"
        Me.lblozkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod1.TabIndex = 5
        Me.lblozkod1.Text = "Özel Kod 1"
        '
        'lblozkod2
        '
        Me.lblozkod2.Location = New System.Drawing.Point(7, 61)
        Me.lblozkod2.Name = "lblozkod2"
        Me.lblozkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod2.TabIndex = 5
        Me.lblozkod2.Text = "Özel Kod 2"
        '
        'lblozkod3
        '
        Me.lblozkod3.Location = New System.Drawing.Point(7, 87)
        Me.lblozkod3.Name = "lblozkod3"
        Me.lblozkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod3.TabIndex = 5
        Me.lblozkod3.Text = "Özel Kod 3"
        '
        'lblozkod4
        '
        Me.lblozkod4.Location = New System.Drawing.Point(7, 113)
        Me.lblozkod4.Name = "lblozkod4"
        Me.lblozkod4.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod4.TabIndex = 5
        Me.lblozkod4.Text = "Özel Kod 4"
        '
        'lblozkod5
        '
        Me.lblozkod5.Location = New System.Drawing.Point(7, 139)
        Me.lblozkod5.Name = "lblozkod5"
        Me.lblozkod5.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod5.TabIndex = 5
        Me.lblozkod5.Text = "Özel Kod 5"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(5, 141)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl19.TabIndex = 5
        Me.LabelControl19.Text = "Fiyat No"
        '
        'txtdepofiyat
        '
        Me.txtdepofiyat.EnterMoveNextControl = True
        Me.txtdepofiyat.Location = New System.Drawing.Point(83, 138)
        Me.txtdepofiyat.Name = "txtdepofiyat"
        Me.txtdepofiyat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepofiyat.Properties.MaxLength = 7
        Me.txtdepofiyat.Size = New System.Drawing.Size(100, 20)
        Me.txtdepofiyat.TabIndex = 4
        '
        'durum
        '
        Me.durum.EditValue = "Yeni Kart"
        Me.durum.Enabled = False
        Me.durum.EnterMoveNextControl = True
        Me.durum.Location = New System.Drawing.Point(283, 38)
        Me.durum.Name = "durum"
        Me.durum.Properties.AllowFocused = False
        Me.durum.Properties.ReadOnly = True
        Me.durum.Size = New System.Drawing.Size(66, 20)
        Me.durum.TabIndex = 150
        '
        'txtdepoozkod1
        '
        Me.txtdepoozkod1.EnterMoveNextControl = True
        Me.txtdepoozkod1.Location = New System.Drawing.Point(83, 32)
        Me.txtdepoozkod1.Name = "txtdepoozkod1"
        Me.txtdepoozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepoozkod1.Properties.MaxLength = 40
        Me.txtdepoozkod1.Size = New System.Drawing.Size(309, 20)
        Me.txtdepoozkod1.TabIndex = 0
        '
        'txtdepoozkod2
        '
        Me.txtdepoozkod2.EnterMoveNextControl = True
        Me.txtdepoozkod2.Location = New System.Drawing.Point(83, 58)
        Me.txtdepoozkod2.Name = "txtdepoozkod2"
        Me.txtdepoozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepoozkod2.Properties.MaxLength = 40
        Me.txtdepoozkod2.Size = New System.Drawing.Size(309, 20)
        Me.txtdepoozkod2.TabIndex = 1
        '
        'txtdepoozkod3
        '
        Me.txtdepoozkod3.EnterMoveNextControl = True
        Me.txtdepoozkod3.Location = New System.Drawing.Point(83, 84)
        Me.txtdepoozkod3.Name = "txtdepoozkod3"
        Me.txtdepoozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepoozkod3.Properties.MaxLength = 40
        Me.txtdepoozkod3.Size = New System.Drawing.Size(309, 20)
        Me.txtdepoozkod3.TabIndex = 2
        '
        'txtdepoozkod4
        '
        Me.txtdepoozkod4.EnterMoveNextControl = True
        Me.txtdepoozkod4.Location = New System.Drawing.Point(83, 110)
        Me.txtdepoozkod4.Name = "txtdepoozkod4"
        Me.txtdepoozkod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepoozkod4.Properties.MaxLength = 40
        Me.txtdepoozkod4.Size = New System.Drawing.Size(309, 20)
        Me.txtdepoozkod4.TabIndex = 3
        '
        'txtdepoozkod5
        '
        Me.txtdepoozkod5.EnterMoveNextControl = True
        Me.txtdepoozkod5.Location = New System.Drawing.Point(83, 136)
        Me.txtdepoozkod5.Name = "txtdepoozkod5"
        Me.txtdepoozkod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepoozkod5.Properties.MaxLength = 40
        Me.txtdepoozkod5.Size = New System.Drawing.Size(309, 20)
        Me.txtdepoozkod5.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = My.Resources.Resources.publicfix_16x16
        Me.GroupControl1.Controls.Add(Me.lblozkod1)
        Me.GroupControl1.Controls.Add(Me.lblozkod5)
        Me.GroupControl1.Controls.Add(Me.txtdepoozkod5)
        Me.GroupControl1.Controls.Add(Me.txtdepoozkod4)
        Me.GroupControl1.Controls.Add(Me.txtdepoozkod3)
        Me.GroupControl1.Controls.Add(Me.lblozkod4)
        Me.GroupControl1.Controls.Add(Me.txtdepoozkod2)
        Me.GroupControl1.Controls.Add(Me.txtdepoozkod1)
        Me.GroupControl1.Controls.Add(Me.lblozkod2)
        Me.GroupControl1.Controls.Add(Me.lblozkod3)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 216)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(397, 167)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Özel Kodlar"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = My.Resources.Resources.pielabelstooltips_16x16
        Me.GroupControl2.Controls.Add(Me.txtdepoaciklama1)
        Me.GroupControl2.Controls.Add(Me.txtdepoaciklama2)
        Me.GroupControl2.Controls.Add(Me.txtdepoaciklama3)
        Me.GroupControl2.Controls.Add(Me.lblacik5)
        Me.GroupControl2.Controls.Add(Me.txtdepoaciklama4)
        Me.GroupControl2.Controls.Add(Me.lblacik4)
        Me.GroupControl2.Controls.Add(Me.txtdepoaciklama5)
        Me.GroupControl2.Controls.Add(Me.lblacik1)
        Me.GroupControl2.Controls.Add(Me.lblacik2)
        Me.GroupControl2.Controls.Add(Me.lblacik3)
        Me.GroupControl2.Location = New System.Drawing.Point(415, 216)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(409, 167)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Açıklamalar"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = My.Resources.Resources.bocontact_16x16
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Controls.Add(Me.txtdepoadres1)
        Me.GroupControl3.Controls.Add(Me.txtdepoadres2)
        Me.GroupControl3.Controls.Add(Me.txtdepoadres3)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.txtdepotelefon)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Location = New System.Drawing.Point(415, 41)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(406, 169)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "İletişim Bilgileri"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = My.Resources.Resources.information_16x16
        Me.GroupControl4.Controls.Add(Me.LabelControl1)
        Me.GroupControl4.Controls.Add(Me.durum)
        Me.GroupControl4.Controls.Add(Me.txtdepoadi)
        Me.GroupControl4.Controls.Add(Me.LabelControl19)
        Me.GroupControl4.Controls.Add(Me.txtdepoyetkilikodu)
        Me.GroupControl4.Controls.Add(Me.txtdepofiyat)
        Me.GroupControl4.Controls.Add(Me.LabelControl4)
        Me.GroupControl4.Controls.Add(Me.txtdepoyetkiliadi)
        Me.GroupControl4.Controls.Add(Me.LabelControl3)
        Me.GroupControl4.Controls.Add(Me.LabelControl2)
        Me.GroupControl4.Controls.Add(Me.txtdepokodu)
        Me.GroupControl4.Location = New System.Drawing.Point(14, 41)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(395, 169)
        Me.GroupControl4.TabIndex = 0
        Me.GroupControl4.Text = "Kart Bilgileri"
        '
        'txtdepokodu
        '
        Me.txtdepokodu.EnterMoveNextControl = True
        Me.txtdepokodu.Location = New System.Drawing.Point(83, 38)
        Me.txtdepokodu.MenuManager = Me.BarManager1
        Me.txtdepokodu.Name = "txtdepokodu"
        Me.txtdepokodu.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtdepokodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtdepokodu.Properties.MaxLength = 40
        Me.txtdepokodu.Size = New System.Drawing.Size(194, 20)
        Me.txtdepokodu.TabIndex = 0
        '
        'FrmDepoKarti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 393)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FrmDepoKarti.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmDepoKarti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Depo Kartı"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoyetkilikodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoyetkiliadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoadres1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoadres2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoadres3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepotelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoaciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoaciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepofiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoozkod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdepoozkod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtdepokodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
	Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
	Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
	Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents btnList As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents btnDetay As DevExpress.XtraBars.BarSubItem
	Friend WithEvents btnKayitBilgi As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblozkod5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblacik5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblozkod4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblacik4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblozkod3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblacik3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblozkod2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblacik2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblozkod1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblacik1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdepoaciklama5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoaciklama4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepotelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoyetkiliadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoaciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoadres3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoyetkilikodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoaciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoadres2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoaciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepoadres1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdepofiyat As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents durum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents txtdepoozkod1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtdepoozkod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtdepoozkod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtdepoozkod4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtdepoozkod5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnOnceki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnSonraki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnIlk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtdepokodu As DevExpress.XtraEditors.ButtonEdit
#End Region
End Class
