Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Partial Class FrmHizmetKarti
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHizmetKarti))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnList = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayBilgi = New DevExpress.XtraBars.BarSubItem()
        Me.btnKayitBilgi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIlk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSon = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.durum = New DevExpress.XtraEditors.TextEdit()
        Me.txtbarkod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtgrup = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txthizadi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbirim = New DevExpress.XtraEditors.ButtonEdit()
        Me.txthizkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtaciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtozkod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmuhkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmaliyetmuhkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtyansitmamuhkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIskYuz5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIskYuz4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIskYuz3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIskYuz2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIskYuz1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTutar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDovKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtDovTur = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtKatsayi = New DevExpress.XtraEditors.CalcEdit()
        Me.txtFiyat = New DevExpress.XtraEditors.CalcEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgrup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthizadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthizkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtaciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtozkod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmaliyetmuhkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyansitmamuhkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtIskYuz5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIskYuz4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIskYuz3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIskYuz2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIskYuz1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDovKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDovTur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKatsayi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnYeni, Me.btnSil, Me.btnList, Me.btnKapat, Me.btnOnceki, Me.btnSonraki, Me.btnDetayBilgi, Me.btnKayitBilgi, Me.btnIlk, Me.btnSon, Me.btnYazdir})
        Me.BarManager1.MaxItemId = 16
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnList, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDetayBilgi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIlk, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOnceki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSonraki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSon), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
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
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = My.Resources.Resources.saveandnew_16x162
        Me.btnKaydetYeni.ImageOptions.LargeImage = My.Resources.Resources.saveandnew_32x322
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 2
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x16
        Me.btnYeni.ImageOptions.LargeImage = My.Resources.Resources.additem_32x323
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 3
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnList
        '
        Me.btnList.Caption = "Liste"
        Me.btnList.Id = 4
        Me.btnList.ImageOptions.Image = CType(resources.GetObject("btnList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnList.ImageOptions.LargeImage = CType(resources.GetObject("btnList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnList.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnList.Name = "btnList"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 15
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x32
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnDetayBilgi
        '
        Me.btnDetayBilgi.Caption = "Detay Bilgi"
        Me.btnDetayBilgi.Id = 11
        Me.btnDetayBilgi.ImageOptions.Image = My.Resources.Resources.contact_16x16
        Me.btnDetayBilgi.ImageOptions.LargeImage = My.Resources.Resources.contact_32x32
        Me.btnDetayBilgi.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKayitBilgi)})
        Me.btnDetayBilgi.Name = "btnDetayBilgi"
        '
        'btnKayitBilgi
        '
        Me.btnKayitBilgi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgi.Id = 12
        Me.btnKayitBilgi.ImageOptions.Image = My.Resources.Resources.editcontact_16x16
        Me.btnKayitBilgi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnKayitBilgi.Name = "btnKayitBilgi"
        '
        'btnIlk
        '
        Me.btnIlk.Caption = "İlk"
        Me.btnIlk.Id = 13
        Me.btnIlk.ImageOptions.Image = My.Resources.Resources.first_16x16
        Me.btnIlk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnIlk.Name = "btnIlk"
        '
        'btnOnceki
        '
        Me.btnOnceki.Caption = "Önceki"
        Me.btnOnceki.Id = 7
        Me.btnOnceki.ImageOptions.Image = My.Resources.Resources.prev_16x161
        Me.btnOnceki.ImageOptions.LargeImage = My.Resources.Resources.prev_32x321
        Me.btnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnOnceki.Name = "btnOnceki"
        '
        'btnSonraki
        '
        Me.btnSonraki.Caption = "Sonraki"
        Me.btnSonraki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Default
        Me.btnSonraki.Id = 8
        Me.btnSonraki.ImageOptions.Image = My.Resources.Resources.next_16x161
        Me.btnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSonraki.Name = "btnSonraki"
        '
        'btnSon
        '
        Me.btnSon.Caption = "Son"
        Me.btnSon.Id = 14
        Me.btnSon.ImageOptions.Image = My.Resources.Resources.last_16x16
        Me.btnSon.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnSon.Name = "btnSon"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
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
        Me.barDockControlTop.Size = New System.Drawing.Size(794, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 506)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(794, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 482)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(794, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 482)
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.durum)
        Me.GroupControl1.Controls.Add(Me.txtbarkod)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtgrup)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txthizadi)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtbirim)
        Me.GroupControl1.Controls.Add(Me.txthizkod)
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl1.Location = New System.Drawing.Point(12, 30)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(465, 169)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Kart Bilgileri"
        '
        'durum
        '
        Me.durum.EditValue = "Yeni Kart"
        Me.durum.EnterMoveNextControl = True
        Me.durum.Location = New System.Drawing.Point(331, 33)
        Me.durum.Name = "durum"
        Me.durum.Properties.AllowFocused = False
        Me.durum.Properties.ReadOnly = True
        Me.durum.Size = New System.Drawing.Size(57, 20)
        Me.durum.TabIndex = 151
        '
        'txtbarkod
        '
        Me.txtbarkod.EnterMoveNextControl = True
        Me.txtbarkod.Location = New System.Drawing.Point(100, 111)
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Properties.MaxLength = 40
        Me.txtbarkod.Size = New System.Drawing.Size(225, 20)
        Me.txtbarkod.TabIndex = 3
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(14, 141)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl18.TabIndex = 0
        Me.LabelControl18.Text = "Birim"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 114)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Barkod"
        '
        'txtgrup
        '
        Me.txtgrup.EnterMoveNextControl = True
        Me.txtgrup.Location = New System.Drawing.Point(100, 85)
        Me.txtgrup.Name = "txtgrup"
        Me.txtgrup.Properties.MaxLength = 40
        Me.txtgrup.Size = New System.Drawing.Size(225, 20)
        Me.txtgrup.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 88)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Grup Kodu"
        '
        'txthizadi
        '
        Me.txthizadi.EnterMoveNextControl = True
        Me.txthizadi.Location = New System.Drawing.Point(100, 59)
        Me.txthizadi.Name = "txthizadi"
        Me.txthizadi.Properties.MaxLength = 80
        Me.txthizadi.Size = New System.Drawing.Size(347, 20)
        Me.txthizadi.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Hizmet Adı"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Hizmet Kodu"
        '
        'txtbirim
        '
        Me.txtbirim.EnterMoveNextControl = True
        Me.txtbirim.Location = New System.Drawing.Point(100, 138)
        Me.txtbirim.MenuManager = Me.BarManager1
        Me.txtbirim.Name = "txtbirim"
        Me.txtbirim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtbirim.Size = New System.Drawing.Size(121, 20)
        Me.txtbirim.TabIndex = 4
        '
        'txthizkod
        '
        Me.txthizkod.EnterMoveNextControl = True
        Me.txthizkod.Location = New System.Drawing.Point(100, 33)
        Me.txthizkod.MenuManager = Me.BarManager1
        Me.txthizkod.Name = "txthizkod"
        Me.txthizkod.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.listbox_16x16
        ToolTipItem1.Text = "Hizmet Listesini Görmek İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions15.Image"), System.Drawing.Image)
        ToolTipItem2.Text = "Son Hizmet Kodunu Getir ..."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.txthizkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(CType(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txthizkod.Properties.MaxLength = 40
        Me.txthizkod.Size = New System.Drawing.Size(225, 20)
        Me.txthizkod.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtaciklama5)
        Me.GroupControl2.Controls.Add(Me.txtaciklama4)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtaciklama3)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtaciklama2)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtaciklama1)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl2.Location = New System.Drawing.Point(12, 205)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(465, 164)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Açıklamalar"
        '
        'txtaciklama5
        '
        Me.txtaciklama5.EnterMoveNextControl = True
        Me.txtaciklama5.Location = New System.Drawing.Point(100, 136)
        Me.txtaciklama5.Name = "txtaciklama5"
        Me.txtaciklama5.Properties.MaxLength = 80
        Me.txtaciklama5.Size = New System.Drawing.Size(347, 20)
        Me.txtaciklama5.TabIndex = 4
        '
        'txtaciklama4
        '
        Me.txtaciklama4.EnterMoveNextControl = True
        Me.txtaciklama4.Location = New System.Drawing.Point(100, 110)
        Me.txtaciklama4.Name = "txtaciklama4"
        Me.txtaciklama4.Properties.MaxLength = 80
        Me.txtaciklama4.Size = New System.Drawing.Size(347, 20)
        Me.txtaciklama4.TabIndex = 3
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 138)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "Açıklama 5"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 112)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Açıklama 4"
        '
        'txtaciklama3
        '
        Me.txtaciklama3.EnterMoveNextControl = True
        Me.txtaciklama3.Location = New System.Drawing.Point(100, 84)
        Me.txtaciklama3.Name = "txtaciklama3"
        Me.txtaciklama3.Properties.MaxLength = 80
        Me.txtaciklama3.Size = New System.Drawing.Size(347, 20)
        Me.txtaciklama3.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 86)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Açıklama 3"
        '
        'txtaciklama2
        '
        Me.txtaciklama2.EnterMoveNextControl = True
        Me.txtaciklama2.Location = New System.Drawing.Point(100, 58)
        Me.txtaciklama2.Name = "txtaciklama2"
        Me.txtaciklama2.Properties.MaxLength = 80
        Me.txtaciklama2.Size = New System.Drawing.Size(347, 20)
        Me.txtaciklama2.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 60)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Açıklama 2"
        '
        'txtaciklama1
        '
        Me.txtaciklama1.EnterMoveNextControl = True
        Me.txtaciklama1.Location = New System.Drawing.Point(100, 32)
        Me.txtaciklama1.Name = "txtaciklama1"
        Me.txtaciklama1.Properties.MaxLength = 80
        Me.txtaciklama1.Size = New System.Drawing.Size(347, 20)
        Me.txtaciklama1.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 34)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Açıklama 1"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = My.Resources.Resources.publicfix_16x161
        Me.GroupControl3.Controls.Add(Me.txtozkod5)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.txtozkod4)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.txtozkod3)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.txtozkod2)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.txtozkod1)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl3.Location = New System.Drawing.Point(483, 30)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(302, 169)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Özel Kodlar"
        '
        'txtozkod5
        '
        Me.txtozkod5.EnterMoveNextControl = True
        Me.txtozkod5.Location = New System.Drawing.Point(131, 137)
        Me.txtozkod5.Name = "txtozkod5"
        Me.txtozkod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod5.Properties.MaxLength = 40
        Me.txtozkod5.Size = New System.Drawing.Size(163, 20)
        Me.txtozkod5.TabIndex = 4
        Me.txtozkod5.Tag = "5"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(14, 139)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl14.TabIndex = 0
        Me.LabelControl14.Text = "Özel Kod 5"
        '
        'txtozkod4
        '
        Me.txtozkod4.EnterMoveNextControl = True
        Me.txtozkod4.Location = New System.Drawing.Point(131, 111)
        Me.txtozkod4.Name = "txtozkod4"
        Me.txtozkod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod4.Properties.MaxLength = 40
        Me.txtozkod4.Size = New System.Drawing.Size(163, 20)
        Me.txtozkod4.TabIndex = 3
        Me.txtozkod4.Tag = "4"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(14, 113)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "Özel Kod 4"
        '
        'txtozkod3
        '
        Me.txtozkod3.EnterMoveNextControl = True
        Me.txtozkod3.Location = New System.Drawing.Point(131, 85)
        Me.txtozkod3.Name = "txtozkod3"
        Me.txtozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod3.Properties.MaxLength = 40
        Me.txtozkod3.Size = New System.Drawing.Size(163, 20)
        Me.txtozkod3.TabIndex = 2
        Me.txtozkod3.Tag = "3"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(14, 87)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "Özel Kod 3"
        '
        'txtozkod2
        '
        Me.txtozkod2.EnterMoveNextControl = True
        Me.txtozkod2.Location = New System.Drawing.Point(131, 59)
        Me.txtozkod2.Name = "txtozkod2"
        Me.txtozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod2.Properties.MaxLength = 40
        Me.txtozkod2.Size = New System.Drawing.Size(163, 20)
        Me.txtozkod2.TabIndex = 1
        Me.txtozkod2.Tag = "2"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(14, 61)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Özel Kod 2"
        '
        'txtozkod1
        '
        Me.txtozkod1.EnterMoveNextControl = True
        Me.txtozkod1.Location = New System.Drawing.Point(131, 33)
        Me.txtozkod1.MenuManager = Me.BarManager1
        Me.txtozkod1.Name = "txtozkod1"
        Me.txtozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtozkod1.Properties.MaxLength = 40
        Me.txtozkod1.Size = New System.Drawing.Size(163, 20)
        Me.txtozkod1.TabIndex = 0
        Me.txtozkod1.Tag = "1"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(14, 35)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "Özel Kod 1"
        '
        'txtmuhkod
        '
        Me.txtmuhkod.EnterMoveNextControl = True
        Me.txtmuhkod.Location = New System.Drawing.Point(129, 32)
        Me.txtmuhkod.Name = "txtmuhkod"
        Me.txtmuhkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtmuhkod.Properties.MaxLength = 40
        Me.txtmuhkod.Size = New System.Drawing.Size(318, 20)
        Me.txtmuhkod.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(14, 35)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl15.TabIndex = 0
        Me.LabelControl15.Text = "Hesap Kodu"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(14, 61)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "Maliyet Hesap Kodu"
        '
        'txtmaliyetmuhkod
        '
        Me.txtmaliyetmuhkod.EnterMoveNextControl = True
        Me.txtmaliyetmuhkod.Location = New System.Drawing.Point(129, 58)
        Me.txtmaliyetmuhkod.Name = "txtmaliyetmuhkod"
        Me.txtmaliyetmuhkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtmaliyetmuhkod.Properties.MaxLength = 40
        Me.txtmaliyetmuhkod.Size = New System.Drawing.Size(318, 20)
        Me.txtmaliyetmuhkod.TabIndex = 1
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(14, 87)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl17.TabIndex = 0
        Me.LabelControl17.Text = "Yansıtma Hesap Kodu"
        '
        'txtyansitmamuhkod
        '
        Me.txtyansitmamuhkod.EnterMoveNextControl = True
        Me.txtyansitmamuhkod.Location = New System.Drawing.Point(129, 84)
        Me.txtyansitmamuhkod.Name = "txtyansitmamuhkod"
        Me.txtyansitmamuhkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtyansitmamuhkod.Properties.MaxLength = 40
        Me.txtyansitmamuhkod.Size = New System.Drawing.Size(318, 20)
        Me.txtyansitmamuhkod.TabIndex = 2
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = My.Resources.Resources.pageinfo_16x16
        Me.GroupControl4.Controls.Add(Me.LabelControl15)
        Me.GroupControl4.Controls.Add(Me.txtyansitmamuhkod)
        Me.GroupControl4.Controls.Add(Me.txtmuhkod)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Controls.Add(Me.LabelControl16)
        Me.GroupControl4.Controls.Add(Me.txtmaliyetmuhkod)
        Me.GroupControl4.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl4.Location = New System.Drawing.Point(12, 376)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(465, 121)
        Me.GroupControl4.TabIndex = 2
        Me.GroupControl4.Text = "Muhasebe Hesapları"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.txtIskYuz5)
        Me.GroupControl5.Controls.Add(Me.LabelControl28)
        Me.GroupControl5.Controls.Add(Me.txtIskYuz4)
        Me.GroupControl5.Controls.Add(Me.LabelControl27)
        Me.GroupControl5.Controls.Add(Me.txtIskYuz3)
        Me.GroupControl5.Controls.Add(Me.LabelControl26)
        Me.GroupControl5.Controls.Add(Me.txtIskYuz2)
        Me.GroupControl5.Controls.Add(Me.LabelControl25)
        Me.GroupControl5.Controls.Add(Me.txtIskYuz1)
        Me.GroupControl5.Controls.Add(Me.LabelControl24)
        Me.GroupControl5.Controls.Add(Me.LabelControl23)
        Me.GroupControl5.Controls.Add(Me.LabelControl22)
        Me.GroupControl5.Controls.Add(Me.txtTutar)
        Me.GroupControl5.Controls.Add(Me.LabelControl21)
        Me.GroupControl5.Controls.Add(Me.LabelControl20)
        Me.GroupControl5.Controls.Add(Me.LabelControl19)
        Me.GroupControl5.Controls.Add(Me.txtDovKod)
        Me.GroupControl5.Controls.Add(Me.txtDovTur)
        Me.GroupControl5.Controls.Add(Me.txtKatsayi)
        Me.GroupControl5.Controls.Add(Me.txtFiyat)
        Me.GroupControl5.Location = New System.Drawing.Point(483, 205)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(302, 292)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "Fiyat Bilgileri"
        '
        'txtIskYuz5
        '
        Me.txtIskYuz5.EnterMoveNextControl = True
        Me.txtIskYuz5.Location = New System.Drawing.Point(128, 261)
        Me.txtIskYuz5.Name = "txtIskYuz5"
        Me.txtIskYuz5.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIskYuz5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz5.Properties.EditFormat.FormatString = "n2"
        Me.txtIskYuz5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz5.Properties.MaxLength = 40
        Me.txtIskYuz5.Size = New System.Drawing.Size(166, 20)
        Me.txtIskYuz5.TabIndex = 9
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(13, 264)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl28.TabIndex = 24
        Me.LabelControl28.Text = "İsk.5 (%)"
        '
        'txtIskYuz4
        '
        Me.txtIskYuz4.EnterMoveNextControl = True
        Me.txtIskYuz4.Location = New System.Drawing.Point(128, 235)
        Me.txtIskYuz4.Name = "txtIskYuz4"
        Me.txtIskYuz4.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIskYuz4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz4.Properties.EditFormat.FormatString = "n2"
        Me.txtIskYuz4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz4.Properties.MaxLength = 40
        Me.txtIskYuz4.Size = New System.Drawing.Size(166, 20)
        Me.txtIskYuz4.TabIndex = 8
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(13, 238)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl27.TabIndex = 22
        Me.LabelControl27.Text = "İsk.4 (%)"
        '
        'txtIskYuz3
        '
        Me.txtIskYuz3.EnterMoveNextControl = True
        Me.txtIskYuz3.Location = New System.Drawing.Point(129, 209)
        Me.txtIskYuz3.Name = "txtIskYuz3"
        Me.txtIskYuz3.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIskYuz3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz3.Properties.EditFormat.FormatString = "n2"
        Me.txtIskYuz3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz3.Properties.MaxLength = 40
        Me.txtIskYuz3.Size = New System.Drawing.Size(166, 20)
        Me.txtIskYuz3.TabIndex = 7
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(14, 212)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl26.TabIndex = 20
        Me.LabelControl26.Text = "İsk.3 (%)"
        '
        'txtIskYuz2
        '
        Me.txtIskYuz2.EnterMoveNextControl = True
        Me.txtIskYuz2.Location = New System.Drawing.Point(129, 183)
        Me.txtIskYuz2.Name = "txtIskYuz2"
        Me.txtIskYuz2.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIskYuz2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz2.Properties.EditFormat.FormatString = "n2"
        Me.txtIskYuz2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz2.Properties.MaxLength = 40
        Me.txtIskYuz2.Size = New System.Drawing.Size(166, 20)
        Me.txtIskYuz2.TabIndex = 6
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(14, 186)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl25.TabIndex = 18
        Me.LabelControl25.Text = "İsk.2 (%)"
        '
        'txtIskYuz1
        '
        Me.txtIskYuz1.EnterMoveNextControl = True
        Me.txtIskYuz1.Location = New System.Drawing.Point(128, 157)
        Me.txtIskYuz1.Name = "txtIskYuz1"
        Me.txtIskYuz1.Properties.DisplayFormat.FormatString = "n2"
        Me.txtIskYuz1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz1.Properties.EditFormat.FormatString = "n2"
        Me.txtIskYuz1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIskYuz1.Properties.MaxLength = 40
        Me.txtIskYuz1.Size = New System.Drawing.Size(166, 20)
        Me.txtIskYuz1.TabIndex = 5
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(13, 160)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl24.TabIndex = 16
        Me.LabelControl24.Text = "İsk.1 (%)"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(14, 134)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl23.TabIndex = 12
        Me.LabelControl23.Text = "Döviz Türü"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(14, 108)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl22.TabIndex = 10
        Me.LabelControl22.Text = "Döviz Kodu"
        '
        'txtTutar
        '
        Me.txtTutar.EnterMoveNextControl = True
        Me.txtTutar.Location = New System.Drawing.Point(128, 79)
        Me.txtTutar.Name = "txtTutar"
        Me.txtTutar.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtTutar.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtTutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtTutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTutar.Properties.EditFormat.FormatString = "n2"
        Me.txtTutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTutar.Properties.MaxLength = 40
        Me.txtTutar.Properties.ReadOnly = True
        Me.txtTutar.Size = New System.Drawing.Size(166, 20)
        Me.txtTutar.TabIndex = 2
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(14, 82)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl21.TabIndex = 8
        Me.LabelControl21.Text = "Tutar"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(14, 56)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl20.TabIndex = 6
        Me.LabelControl20.Text = "Birim Fiyat"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(14, 30)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl19.TabIndex = 4
        Me.LabelControl19.Text = "Katsayı"
        '
        'txtDovKod
        '
        Me.txtDovKod.EnterMoveNextControl = True
        Me.txtDovKod.Location = New System.Drawing.Point(128, 105)
        Me.txtDovKod.Name = "txtDovKod"
        Me.txtDovKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtDovKod.Properties.MaxLength = 40
        Me.txtDovKod.Size = New System.Drawing.Size(166, 20)
        Me.txtDovKod.TabIndex = 3
        '
        'txtDovTur
        '
        Me.txtDovTur.EnterMoveNextControl = True
        Me.txtDovTur.Location = New System.Drawing.Point(128, 131)
        Me.txtDovTur.Name = "txtDovTur"
        Me.txtDovTur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtDovTur.Properties.MaxLength = 40
        Me.txtDovTur.Size = New System.Drawing.Size(166, 20)
        Me.txtDovTur.TabIndex = 4
        '
        'txtKatsayi
        '
        Me.txtKatsayi.EnterMoveNextControl = True
        Me.txtKatsayi.Location = New System.Drawing.Point(129, 27)
        Me.txtKatsayi.Name = "txtKatsayi"
        Me.txtKatsayi.Properties.AutoHeight = False
        EditorButtonImageOptions14.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtKatsayi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtKatsayi.Properties.DisplayFormat.FormatString = "n2"
        Me.txtKatsayi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKatsayi.Properties.EditFormat.FormatString = "n2"
        Me.txtKatsayi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKatsayi.Properties.MaxLength = 40
        Me.txtKatsayi.Size = New System.Drawing.Size(166, 20)
        Me.txtKatsayi.TabIndex = 0
        '
        'txtFiyat
        '
        Me.txtFiyat.EnterMoveNextControl = True
        Me.txtFiyat.Location = New System.Drawing.Point(128, 53)
        Me.txtFiyat.Name = "txtFiyat"
        Me.txtFiyat.Properties.AutoHeight = False
        EditorButtonImageOptions15.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.txtFiyat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtFiyat.Properties.DisplayFormat.FormatString = "n2"
        Me.txtFiyat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.EditFormat.FormatString = "n2"
        Me.txtFiyat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.MaxLength = 40
        Me.txtFiyat.Size = New System.Drawing.Size(166, 20)
        Me.txtFiyat.TabIndex = 1
        '
        'FrmHizmetKarti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 506)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FrmHizmetKarti.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmHizmetKarti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "41"
        Me.Text = "Hizmet Kartı"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.durum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgrup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthizadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbirim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthizkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtaciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtozkod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmuhkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmaliyetmuhkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyansitmamuhkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtIskYuz5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIskYuz4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIskYuz3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIskYuz2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIskYuz1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDovKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDovTur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKatsayi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
