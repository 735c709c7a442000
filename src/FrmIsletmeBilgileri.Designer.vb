Partial Class FrmIsletmeBilgileri
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIsletmeBilgileri))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsletmeWebAdres = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeTelNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeFaksNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeEPostaKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsletmeMerkezi = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeVerDaireKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeVerDaireAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeVerDaireHesNo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsletmeKimlikTuru = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsletmeUlke = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeBulvar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeMahalle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeBinaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeBinaNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeKasaba = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmePostaKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeKapiNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeSehir = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtIsletmeMersisNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtYetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeSirketTürü = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeFaalKonu = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeTicSicNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIsletmeSoyadi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeFaalTuru = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeTcNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIsletmeUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.txtEImzaWebAdres = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaTelNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEImzaFaks = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaEpostaKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.txtEImzaUlke = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaBulvar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEImzaMahalle = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaBinaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEImzaBinaNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaKasaba = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEImzaPostaKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaKapiNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtEImzaSehir = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioEImzaKimlikTur = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.txtEImzaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEImzaSoyad = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEImzaUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.txtEImzaVerHesNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEditEImzaTC = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDigerUlke = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerBulvar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDigerMahalle = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerVerHesNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerBinaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDigerEPosta = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerBinaNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerKasaba = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDigerPostaKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerKapiNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigerSehir = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.PageIsletmeBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnEditMerkezIsyeri = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.PageEImzaBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.PageDiger = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        CType(Me.txtIsletmeWebAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeTelNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeFaksNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeEPostaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtIsletmeMerkezi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeVerDaireKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeVerDaireAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeVerDaireHesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtIsletmeKimlikTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtIsletmeUlke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeBulvar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeMahalle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeBinaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeBinaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeKasaba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmePostaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeKapiNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeSehir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtIsletmeMersisNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeSirketTürü.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeFaalKonu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeTicSicNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeSoyadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeFaalTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeTcNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsletmeUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        CType(Me.txtEImzaWebAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaTelNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaFaks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaEpostaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        CType(Me.txtEImzaUlke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaBulvar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaMahalle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaBinaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaBinaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaKasaba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaPostaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaKapiNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaSehir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        CType(Me.RadioEImzaKimlikTur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        CType(Me.txtEImzaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaSoyad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEImzaUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.txtEImzaVerHesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditEImzaTC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        CType(Me.txtDigerUlke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerBulvar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerMahalle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerVerHesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerBinaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerEPosta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerBinaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerKasaba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerPostaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerKapiNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigerSehir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.PageIsletmeBilgileri.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.BtnEditMerkezIsyeri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageEImzaBilgileri.SuspendLayout()
        Me.PageDiger.SuspendLayout()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKapat})
        Me.BarManager1.MaxItemId = 2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = My.Resources.Resources.save_16x16
        Me.btnKaydet.ImageOptions.LargeImage = My.Resources.Resources.save_32x32
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 1
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnKapat.ImageOptions.LargeImage = My.Resources.Resources.close_32x32
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(626, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 573)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(626, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 549)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(626, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 549)
        '
        'GroupControl15
        '
        Me.GroupControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl15.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl15.Controls.Add(Me.txtIsletmeWebAdres)
        Me.GroupControl15.Controls.Add(Me.txtIsletmeTelNo)
        Me.GroupControl15.Controls.Add(Me.LabelControl59)
        Me.GroupControl15.Controls.Add(Me.LabelControl60)
        Me.GroupControl15.Controls.Add(Me.LabelControl61)
        Me.GroupControl15.Controls.Add(Me.txtIsletmeFaksNo)
        Me.GroupControl15.Controls.Add(Me.txtIsletmeEPostaKodu)
        Me.GroupControl15.Controls.Add(Me.LabelControl62)
        Me.GroupControl15.Location = New System.Drawing.Point(258, 269)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(363, 140)
        Me.GroupControl15.TabIndex = 4
        Me.GroupControl15.Text = "İletişim Bilgileri"
        '
        'txtIsletmeWebAdres
        '
        Me.txtIsletmeWebAdres.Location = New System.Drawing.Point(120, 104)
        Me.txtIsletmeWebAdres.Name = "txtIsletmeWebAdres"
        Me.txtIsletmeWebAdres.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeWebAdres.TabIndex = 3
        '
        'txtIsletmeTelNo
        '
        Me.txtIsletmeTelNo.Location = New System.Drawing.Point(120, 26)
        Me.txtIsletmeTelNo.Name = "txtIsletmeTelNo"
        Me.txtIsletmeTelNo.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeTelNo.TabIndex = 0
        '
        'LabelControl59
        '
        Me.LabelControl59.Location = New System.Drawing.Point(10, 55)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl59.TabIndex = 0
        Me.LabelControl59.Text = "Faks No"
        '
        'LabelControl60
        '
        Me.LabelControl60.Location = New System.Drawing.Point(10, 81)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl60.TabIndex = 0
        Me.LabelControl60.Text = "E Posta Kodu"
        '
        'LabelControl61
        '
        Me.LabelControl61.Location = New System.Drawing.Point(10, 29)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl61.TabIndex = 0
        Me.LabelControl61.Text = "Telefon No"
        '
        'txtIsletmeFaksNo
        '
        Me.txtIsletmeFaksNo.Location = New System.Drawing.Point(120, 52)
        Me.txtIsletmeFaksNo.Name = "txtIsletmeFaksNo"
        Me.txtIsletmeFaksNo.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeFaksNo.TabIndex = 1
        '
        'txtIsletmeEPostaKodu
        '
        Me.txtIsletmeEPostaKodu.Location = New System.Drawing.Point(120, 78)
        Me.txtIsletmeEPostaKodu.Name = "txtIsletmeEPostaKodu"
        Me.txtIsletmeEPostaKodu.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeEPostaKodu.TabIndex = 2
        '
        'LabelControl62
        '
        Me.LabelControl62.Location = New System.Drawing.Point(10, 107)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl62.TabIndex = 0
        Me.LabelControl62.Text = "Web Adresi"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtIsletmeMerkezi)
        Me.GroupControl2.Controls.Add(Me.txtIsletmeVerDaireKodu)
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.txtIsletmeVerDaireAdi)
        Me.GroupControl2.Controls.Add(Me.LabelControl22)
        Me.GroupControl2.Controls.Add(Me.LabelControl20)
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.txtIsletmeVerDaireHesNo)
        Me.GroupControl2.Location = New System.Drawing.Point(1, 290)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(257, 140)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Vergi Dairesi Bilgileri"
        '
        'txtIsletmeMerkezi
        '
        Me.txtIsletmeMerkezi.Location = New System.Drawing.Point(102, 104)
        Me.txtIsletmeMerkezi.Name = "txtIsletmeMerkezi"
        Me.txtIsletmeMerkezi.Size = New System.Drawing.Size(149, 20)
        Me.txtIsletmeMerkezi.TabIndex = 3
        '
        'txtIsletmeVerDaireKodu
        '
        Me.txtIsletmeVerDaireKodu.Location = New System.Drawing.Point(102, 26)
        Me.txtIsletmeVerDaireKodu.Name = "txtIsletmeVerDaireKodu"
        Me.txtIsletmeVerDaireKodu.Size = New System.Drawing.Size(149, 20)
        Me.txtIsletmeVerDaireKodu.TabIndex = 0
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(6, 55)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl19.TabIndex = 0
        Me.LabelControl19.Text = "Vergi Dairesi Adı"
        '
        'txtIsletmeVerDaireAdi
        '
        Me.txtIsletmeVerDaireAdi.Location = New System.Drawing.Point(102, 52)
        Me.txtIsletmeVerDaireAdi.Name = "txtIsletmeVerDaireAdi"
        Me.txtIsletmeVerDaireAdi.Size = New System.Drawing.Size(149, 20)
        Me.txtIsletmeVerDaireAdi.TabIndex = 1
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(6, 107)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl22.TabIndex = 0
        Me.LabelControl22.Text = "İşletme Merkezi"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(6, 81)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl20.TabIndex = 0
        Me.LabelControl20.Text = "Vergi Hesap No"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(6, 29)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Vergi Dairesi Kodu"
        '
        'txtIsletmeVerDaireHesNo
        '
        Me.txtIsletmeVerDaireHesNo.Location = New System.Drawing.Point(102, 78)
        Me.txtIsletmeVerDaireHesNo.Name = "txtIsletmeVerDaireHesNo"
        Me.txtIsletmeVerDaireHesNo.Size = New System.Drawing.Size(149, 20)
        Me.txtIsletmeVerDaireHesNo.TabIndex = 2
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.txtIsletmeKimlikTuru)
        Me.GroupControl5.Location = New System.Drawing.Point(1, 431)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(257, 54)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "Kimlik Türü"
        '
        'txtIsletmeKimlikTuru
        '
        Me.txtIsletmeKimlikTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIsletmeKimlikTuru.Location = New System.Drawing.Point(2, 23)
        Me.txtIsletmeKimlikTuru.Name = "txtIsletmeKimlikTuru"
        Me.txtIsletmeKimlikTuru.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtIsletmeKimlikTuru.Properties.Appearance.Options.UseBackColor = True
        Me.txtIsletmeKimlikTuru.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIsletmeKimlikTuru.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "T.C Kimlik No"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "Vergi Hesap No")})
        Me.txtIsletmeKimlikTuru.Size = New System.Drawing.Size(253, 29)
        Me.txtIsletmeKimlikTuru.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeUlke)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeBulvar)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeMahalle)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeBinaAdi)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeBinaNo)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeKasaba)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.txtIsletmePostaKodu)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeKapiNo)
        Me.GroupControl3.Controls.Add(Me.txtIsletmeSehir)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Location = New System.Drawing.Point(258, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(363, 263)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Adres Bilgileri"
        '
        'txtIsletmeUlke
        '
        Me.txtIsletmeUlke.Location = New System.Drawing.Point(120, 235)
        Me.txtIsletmeUlke.Name = "txtIsletmeUlke"
        Me.txtIsletmeUlke.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeUlke.TabIndex = 8
        '
        'txtIsletmeBulvar
        '
        Me.txtIsletmeBulvar.Location = New System.Drawing.Point(120, 27)
        Me.txtIsletmeBulvar.Name = "txtIsletmeBulvar"
        Me.txtIsletmeBulvar.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeBulvar.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(10, 211)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl15.TabIndex = 0
        Me.LabelControl15.Text = "Posta Kodu"
        '
        'txtIsletmeMahalle
        '
        Me.txtIsletmeMahalle.Location = New System.Drawing.Point(120, 157)
        Me.txtIsletmeMahalle.Name = "txtIsletmeMahalle"
        Me.txtIsletmeMahalle.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeMahalle.TabIndex = 5
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 30)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "Bulvar/Cadde/Sokak"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 133)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl14.TabIndex = 0
        Me.LabelControl14.Text = "Kasaba/Köy"
        '
        'txtIsletmeBinaAdi
        '
        Me.txtIsletmeBinaAdi.Location = New System.Drawing.Point(120, 53)
        Me.txtIsletmeBinaAdi.Name = "txtIsletmeBinaAdi"
        Me.txtIsletmeBinaAdi.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeBinaAdi.TabIndex = 1
        '
        'txtIsletmeBinaNo
        '
        Me.txtIsletmeBinaNo.Location = New System.Drawing.Point(120, 79)
        Me.txtIsletmeBinaNo.Name = "txtIsletmeBinaNo"
        Me.txtIsletmeBinaNo.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeBinaNo.TabIndex = 2
        '
        'txtIsletmeKasaba
        '
        Me.txtIsletmeKasaba.Location = New System.Drawing.Point(120, 131)
        Me.txtIsletmeKasaba.Name = "txtIsletmeKasaba"
        Me.txtIsletmeKasaba.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeKasaba.TabIndex = 4
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(10, 107)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "Kapı No"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(10, 55)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "Bina Adı"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 237)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl18.TabIndex = 0
        Me.LabelControl18.Text = "Ülke"
        '
        'txtIsletmePostaKodu
        '
        Me.txtIsletmePostaKodu.Location = New System.Drawing.Point(120, 209)
        Me.txtIsletmePostaKodu.Name = "txtIsletmePostaKodu"
        Me.txtIsletmePostaKodu.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmePostaKodu.TabIndex = 7
        '
        'txtIsletmeKapiNo
        '
        Me.txtIsletmeKapiNo.Location = New System.Drawing.Point(120, 105)
        Me.txtIsletmeKapiNo.Name = "txtIsletmeKapiNo"
        Me.txtIsletmeKapiNo.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeKapiNo.TabIndex = 3
        '
        'txtIsletmeSehir
        '
        Me.txtIsletmeSehir.Location = New System.Drawing.Point(120, 183)
        Me.txtIsletmeSehir.Name = "txtIsletmeSehir"
        Me.txtIsletmeSehir.Size = New System.Drawing.Size(238, 20)
        Me.txtIsletmeSehir.TabIndex = 6
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(10, 159)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl17.TabIndex = 0
        Me.LabelControl17.Text = "Mahalle/Semt/İlçe"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 81)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "Bina No"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(10, 185)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "Şehir"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeMersisNo)
        Me.GroupControl1.Controls.Add(Me.txtYetkili)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeSirketTürü)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeAdi)
        Me.GroupControl1.Controls.Add(Me.LabelControl27)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeFaalKonu)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeTicSicNo)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeSoyadi)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeFaalTuru)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeTcNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtIsletmeUnvan)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(1, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(257, 290)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Şirket Bilgileri"
        '
        'txtIsletmeMersisNo
        '
        Me.txtIsletmeMersisNo.Location = New System.Drawing.Point(102, 260)
        Me.txtIsletmeMersisNo.Name = "txtIsletmeMersisNo"
        Me.txtIsletmeMersisNo.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeMersisNo.TabIndex = 9
        '
        'txtYetkili
        '
        Me.txtYetkili.Location = New System.Drawing.Point(102, 156)
        Me.txtYetkili.Name = "txtYetkili"
        Me.txtYetkili.Size = New System.Drawing.Size(148, 20)
        Me.txtYetkili.TabIndex = 5
        '
        'txtIsletmeSirketTürü
        '
        Me.txtIsletmeSirketTürü.Location = New System.Drawing.Point(102, 182)
        Me.txtIsletmeSirketTürü.Name = "txtIsletmeSirketTürü"
        Me.txtIsletmeSirketTürü.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeSirketTürü.TabIndex = 6
        '
        'txtIsletmeAdi
        '
        Me.txtIsletmeAdi.Location = New System.Drawing.Point(102, 78)
        Me.txtIsletmeAdi.Name = "txtIsletmeAdi"
        Me.txtIsletmeAdi.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeAdi.TabIndex = 2
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(6, 159)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl27.TabIndex = 0
        Me.LabelControl27.Text = "Yetkili"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 263)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "Mersis No"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(6, 185)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Şirket Türü"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 81)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Adı"
        '
        'txtIsletmeFaalKonu
        '
        Me.txtIsletmeFaalKonu.Location = New System.Drawing.Point(102, 234)
        Me.txtIsletmeFaalKonu.Name = "txtIsletmeFaalKonu"
        Me.txtIsletmeFaalKonu.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeFaalKonu.TabIndex = 8
        '
        'txtIsletmeTicSicNo
        '
        Me.txtIsletmeTicSicNo.Location = New System.Drawing.Point(102, 130)
        Me.txtIsletmeTicSicNo.Name = "txtIsletmeTicSicNo"
        Me.txtIsletmeTicSicNo.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeTicSicNo.TabIndex = 4
        '
        'txtIsletmeSoyadi
        '
        Me.txtIsletmeSoyadi.Location = New System.Drawing.Point(102, 52)
        Me.txtIsletmeSoyadi.Name = "txtIsletmeSoyadi"
        Me.txtIsletmeSoyadi.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeSoyadi.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(6, 237)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "Faaliyet Konusu"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(6, 133)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Ticaret Sicil No"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Soyadı (Ünvanı)"
        '
        'txtIsletmeFaalTuru
        '
        Me.txtIsletmeFaalTuru.Location = New System.Drawing.Point(102, 208)
        Me.txtIsletmeFaalTuru.Name = "txtIsletmeFaalTuru"
        Me.txtIsletmeFaalTuru.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeFaalTuru.TabIndex = 7
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(6, 211)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Faaliyet Türü"
        '
        'txtIsletmeTcNo
        '
        Me.txtIsletmeTcNo.Location = New System.Drawing.Point(102, 104)
        Me.txtIsletmeTcNo.Name = "txtIsletmeTcNo"
        Me.txtIsletmeTcNo.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeTcNo.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(6, 107)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "T.C Kimlik No"
        '
        'txtIsletmeUnvan
        '
        Me.txtIsletmeUnvan.Location = New System.Drawing.Point(102, 26)
        Me.txtIsletmeUnvan.MenuManager = Me.BarManager1
        Me.txtIsletmeUnvan.Name = "txtIsletmeUnvan"
        Me.txtIsletmeUnvan.Size = New System.Drawing.Size(148, 20)
        Me.txtIsletmeUnvan.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Ünvanı"
        '
        'GroupControl13
        '
        Me.GroupControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl13.Appearance.Options.UseBackColor = True
        Me.GroupControl13.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl13.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl13.Controls.Add(Me.txtEImzaWebAdres)
        Me.GroupControl13.Controls.Add(Me.txtEImzaTelNo)
        Me.GroupControl13.Controls.Add(Me.LabelControl43)
        Me.GroupControl13.Controls.Add(Me.LabelControl44)
        Me.GroupControl13.Controls.Add(Me.LabelControl45)
        Me.GroupControl13.Controls.Add(Me.txtEImzaFaks)
        Me.GroupControl13.Controls.Add(Me.txtEImzaEpostaKodu)
        Me.GroupControl13.Controls.Add(Me.LabelControl46)
        Me.GroupControl13.Location = New System.Drawing.Point(236, 264)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(377, 132)
        Me.GroupControl13.TabIndex = 4
        Me.GroupControl13.Text = "İletişim Bilgileri"
        '
        'txtEImzaWebAdres
        '
        Me.txtEImzaWebAdres.Location = New System.Drawing.Point(125, 104)
        Me.txtEImzaWebAdres.Name = "txtEImzaWebAdres"
        Me.txtEImzaWebAdres.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaWebAdres.TabIndex = 3
        '
        'txtEImzaTelNo
        '
        Me.txtEImzaTelNo.Location = New System.Drawing.Point(125, 26)
        Me.txtEImzaTelNo.Name = "txtEImzaTelNo"
        Me.txtEImzaTelNo.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaTelNo.TabIndex = 0
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(9, 55)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl43.TabIndex = 0
        Me.LabelControl43.Text = "Faks No"
        '
        'LabelControl44
        '
        Me.LabelControl44.Location = New System.Drawing.Point(9, 81)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl44.TabIndex = 0
        Me.LabelControl44.Text = "E Posta Kodu"
        '
        'LabelControl45
        '
        Me.LabelControl45.Location = New System.Drawing.Point(10, 29)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl45.TabIndex = 0
        Me.LabelControl45.Text = "Telefon No"
        '
        'txtEImzaFaks
        '
        Me.txtEImzaFaks.Location = New System.Drawing.Point(125, 52)
        Me.txtEImzaFaks.Name = "txtEImzaFaks"
        Me.txtEImzaFaks.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaFaks.TabIndex = 1
        '
        'txtEImzaEpostaKodu
        '
        Me.txtEImzaEpostaKodu.Location = New System.Drawing.Point(125, 78)
        Me.txtEImzaEpostaKodu.Name = "txtEImzaEpostaKodu"
        Me.txtEImzaEpostaKodu.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaEpostaKodu.TabIndex = 2
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(9, 107)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl46.TabIndex = 0
        Me.LabelControl46.Text = "Web Adresi"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl12.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl12.Controls.Add(Me.txtEImzaUlke)
        Me.GroupControl12.Controls.Add(Me.txtEImzaBulvar)
        Me.GroupControl12.Controls.Add(Me.LabelControl34)
        Me.GroupControl12.Controls.Add(Me.txtEImzaMahalle)
        Me.GroupControl12.Controls.Add(Me.txtEImzaBinaAdi)
        Me.GroupControl12.Controls.Add(Me.LabelControl35)
        Me.GroupControl12.Controls.Add(Me.LabelControl36)
        Me.GroupControl12.Controls.Add(Me.txtEImzaBinaNo)
        Me.GroupControl12.Controls.Add(Me.txtEImzaKasaba)
        Me.GroupControl12.Controls.Add(Me.LabelControl37)
        Me.GroupControl12.Controls.Add(Me.LabelControl38)
        Me.GroupControl12.Controls.Add(Me.LabelControl39)
        Me.GroupControl12.Controls.Add(Me.txtEImzaPostaKodu)
        Me.GroupControl12.Controls.Add(Me.txtEImzaKapiNo)
        Me.GroupControl12.Controls.Add(Me.txtEImzaSehir)
        Me.GroupControl12.Controls.Add(Me.LabelControl40)
        Me.GroupControl12.Controls.Add(Me.LabelControl41)
        Me.GroupControl12.Controls.Add(Me.LabelControl42)
        Me.GroupControl12.Location = New System.Drawing.Point(236, 3)
        Me.GroupControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(377, 261)
        Me.GroupControl12.TabIndex = 3
        Me.GroupControl12.Text = "Adres Bilgileri"
        '
        'txtEImzaUlke
        '
        Me.txtEImzaUlke.Location = New System.Drawing.Point(125, 235)
        Me.txtEImzaUlke.Name = "txtEImzaUlke"
        Me.txtEImzaUlke.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaUlke.TabIndex = 8
        '
        'txtEImzaBulvar
        '
        Me.txtEImzaBulvar.Location = New System.Drawing.Point(125, 27)
        Me.txtEImzaBulvar.Name = "txtEImzaBulvar"
        Me.txtEImzaBulvar.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaBulvar.TabIndex = 0
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(10, 211)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl34.TabIndex = 0
        Me.LabelControl34.Text = "Posta Kodu"
        '
        'txtEImzaMahalle
        '
        Me.txtEImzaMahalle.Location = New System.Drawing.Point(125, 157)
        Me.txtEImzaMahalle.Name = "txtEImzaMahalle"
        Me.txtEImzaMahalle.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaMahalle.TabIndex = 5
        '
        'txtEImzaBinaAdi
        '
        Me.txtEImzaBinaAdi.Location = New System.Drawing.Point(125, 53)
        Me.txtEImzaBinaAdi.Name = "txtEImzaBinaAdi"
        Me.txtEImzaBinaAdi.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaBinaAdi.TabIndex = 1
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(10, 30)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl35.TabIndex = 0
        Me.LabelControl35.Text = "Bulvar/Cadde/Sokak"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(11, 133)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl36.TabIndex = 0
        Me.LabelControl36.Text = "Kasaba/Köy"
        '
        'txtEImzaBinaNo
        '
        Me.txtEImzaBinaNo.Location = New System.Drawing.Point(125, 79)
        Me.txtEImzaBinaNo.Name = "txtEImzaBinaNo"
        Me.txtEImzaBinaNo.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaBinaNo.TabIndex = 2
        '
        'txtEImzaKasaba
        '
        Me.txtEImzaKasaba.Location = New System.Drawing.Point(125, 131)
        Me.txtEImzaKasaba.Name = "txtEImzaKasaba"
        Me.txtEImzaKasaba.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaKasaba.TabIndex = 4
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(11, 107)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl37.TabIndex = 0
        Me.LabelControl37.Text = "Kapı No"
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(10, 55)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl38.TabIndex = 0
        Me.LabelControl38.Text = "Bina Adı"
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(10, 237)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl39.TabIndex = 0
        Me.LabelControl39.Text = "Ülke"
        '
        'txtEImzaPostaKodu
        '
        Me.txtEImzaPostaKodu.Location = New System.Drawing.Point(125, 209)
        Me.txtEImzaPostaKodu.Name = "txtEImzaPostaKodu"
        Me.txtEImzaPostaKodu.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaPostaKodu.TabIndex = 7
        '
        'txtEImzaKapiNo
        '
        Me.txtEImzaKapiNo.Location = New System.Drawing.Point(125, 105)
        Me.txtEImzaKapiNo.Name = "txtEImzaKapiNo"
        Me.txtEImzaKapiNo.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaKapiNo.TabIndex = 3
        '
        'txtEImzaSehir
        '
        Me.txtEImzaSehir.Location = New System.Drawing.Point(125, 183)
        Me.txtEImzaSehir.Name = "txtEImzaSehir"
        Me.txtEImzaSehir.Size = New System.Drawing.Size(247, 20)
        Me.txtEImzaSehir.TabIndex = 6
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(11, 159)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl40.TabIndex = 0
        Me.LabelControl40.Text = "Mahalle/Semt/İlçe"
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(10, 81)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl41.TabIndex = 0
        Me.LabelControl41.Text = "Bina No"
        '
        'LabelControl42
        '
        Me.LabelControl42.Location = New System.Drawing.Point(10, 185)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl42.TabIndex = 0
        Me.LabelControl42.Text = "Şehir"
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl10.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl10.Controls.Add(Me.RadioEImzaKimlikTur)
        Me.GroupControl10.Location = New System.Drawing.Point(0, 201)
        Me.GroupControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(236, 47)
        Me.GroupControl10.TabIndex = 2
        Me.GroupControl10.Text = "Kimlik Türü"
        '
        'RadioEImzaKimlikTur
        '
        Me.RadioEImzaKimlikTur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioEImzaKimlikTur.Location = New System.Drawing.Point(2, 23)
        Me.RadioEImzaKimlikTur.Name = "RadioEImzaKimlikTur"
        Me.RadioEImzaKimlikTur.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioEImzaKimlikTur.Properties.Appearance.Options.UseBackColor = True
        Me.RadioEImzaKimlikTur.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioEImzaKimlikTur.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "T.C Kimlik No"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "Vergi Hesap No")})
        Me.RadioEImzaKimlikTur.Size = New System.Drawing.Size(232, 22)
        Me.RadioEImzaKimlikTur.TabIndex = 0
        '
        'GroupControl11
        '
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl11.Appearance.Options.UseBackColor = True
        Me.GroupControl11.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl11.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl11.Controls.Add(Me.txtEImzaAdi)
        Me.GroupControl11.Controls.Add(Me.LabelControl33)
        Me.GroupControl11.Controls.Add(Me.txtEImzaSoyad)
        Me.GroupControl11.Controls.Add(Me.LabelControl32)
        Me.GroupControl11.Controls.Add(Me.txtEImzaUnvan)
        Me.GroupControl11.Controls.Add(Me.LabelControl30)
        Me.GroupControl11.Location = New System.Drawing.Point(0, 95)
        Me.GroupControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(236, 106)
        Me.GroupControl11.TabIndex = 1
        Me.GroupControl11.Text = "Şirket Bilgileri"
        '
        'txtEImzaAdi
        '
        Me.txtEImzaAdi.Location = New System.Drawing.Point(109, 80)
        Me.txtEImzaAdi.Name = "txtEImzaAdi"
        Me.txtEImzaAdi.Size = New System.Drawing.Size(121, 20)
        Me.txtEImzaAdi.TabIndex = 2
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(6, 83)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl33.TabIndex = 0
        Me.LabelControl33.Text = "Adı"
        '
        'txtEImzaSoyad
        '
        Me.txtEImzaSoyad.Location = New System.Drawing.Point(109, 54)
        Me.txtEImzaSoyad.Name = "txtEImzaSoyad"
        Me.txtEImzaSoyad.Size = New System.Drawing.Size(121, 20)
        Me.txtEImzaSoyad.TabIndex = 1
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(6, 57)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl32.TabIndex = 0
        Me.LabelControl32.Text = "Soyadı(Unvan)"
        '
        'txtEImzaUnvan
        '
        Me.txtEImzaUnvan.Location = New System.Drawing.Point(109, 28)
        Me.txtEImzaUnvan.MenuManager = Me.BarManager1
        Me.txtEImzaUnvan.Name = "txtEImzaUnvan"
        Me.txtEImzaUnvan.Size = New System.Drawing.Size(121, 20)
        Me.txtEImzaUnvan.TabIndex = 0
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(6, 31)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl30.TabIndex = 0
        Me.LabelControl30.Text = "Unvanı"
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl9.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl9.Controls.Add(Me.txtEImzaVerHesNo)
        Me.GroupControl9.Controls.Add(Me.LabelControl31)
        Me.GroupControl9.Controls.Add(Me.btnEditEImzaTC)
        Me.GroupControl9.Controls.Add(Me.LabelControl29)
        Me.GroupControl9.Location = New System.Drawing.Point(0, 2)
        Me.GroupControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(236, 93)
        Me.GroupControl9.TabIndex = 0
        Me.GroupControl9.Text = "Kimlik Bilgileri"
        '
        'txtEImzaVerHesNo
        '
        Me.txtEImzaVerHesNo.Location = New System.Drawing.Point(108, 56)
        Me.txtEImzaVerHesNo.Name = "txtEImzaVerHesNo"
        Me.txtEImzaVerHesNo.Size = New System.Drawing.Size(121, 20)
        Me.txtEImzaVerHesNo.TabIndex = 1
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(5, 59)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl31.TabIndex = 0
        Me.LabelControl31.Text = "Vergi Hesap No"
        '
        'btnEditEImzaTC
        '
        Me.btnEditEImzaTC.Location = New System.Drawing.Point(108, 30)
        Me.btnEditEImzaTC.Name = "btnEditEImzaTC"
        Me.btnEditEImzaTC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnEditEImzaTC.Size = New System.Drawing.Size(121, 20)
        Me.btnEditEImzaTC.TabIndex = 0
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(5, 33)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl29.TabIndex = 0
        Me.LabelControl29.Text = "T.C Kimlik No"
        '
        'GroupControl14
        '
        Me.GroupControl14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl14.Appearance.Options.UseBackColor = True
        Me.GroupControl14.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl14.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl14.Controls.Add(Me.txtDigerUlke)
        Me.GroupControl14.Controls.Add(Me.txtDigerUnvan)
        Me.GroupControl14.Controls.Add(Me.txtDigerBulvar)
        Me.GroupControl14.Controls.Add(Me.LabelControl47)
        Me.GroupControl14.Controls.Add(Me.txtDigerMahalle)
        Me.GroupControl14.Controls.Add(Me.txtDigerVerHesNo)
        Me.GroupControl14.Controls.Add(Me.txtDigerBinaAdi)
        Me.GroupControl14.Controls.Add(Me.LabelControl58)
        Me.GroupControl14.Controls.Add(Me.LabelControl48)
        Me.GroupControl14.Controls.Add(Me.LabelControl49)
        Me.GroupControl14.Controls.Add(Me.txtDigerEPosta)
        Me.GroupControl14.Controls.Add(Me.txtDigerBinaNo)
        Me.GroupControl14.Controls.Add(Me.txtDigerKasaba)
        Me.GroupControl14.Controls.Add(Me.LabelControl57)
        Me.GroupControl14.Controls.Add(Me.LabelControl50)
        Me.GroupControl14.Controls.Add(Me.LabelControl51)
        Me.GroupControl14.Controls.Add(Me.LabelControl52)
        Me.GroupControl14.Controls.Add(Me.txtDigerPostaKodu)
        Me.GroupControl14.Controls.Add(Me.txtDigerKapiNo)
        Me.GroupControl14.Controls.Add(Me.txtDigerSehir)
        Me.GroupControl14.Controls.Add(Me.LabelControl56)
        Me.GroupControl14.Controls.Add(Me.LabelControl53)
        Me.GroupControl14.Controls.Add(Me.LabelControl54)
        Me.GroupControl14.Controls.Add(Me.LabelControl55)
        Me.GroupControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl14.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(624, 521)
        Me.GroupControl14.TabIndex = 0
        Me.GroupControl14.Text = "Adres Bilgileri"
        '
        'txtDigerUlke
        '
        Me.txtDigerUlke.Location = New System.Drawing.Point(121, 315)
        Me.txtDigerUlke.Name = "txtDigerUlke"
        Me.txtDigerUlke.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerUlke.TabIndex = 11
        '
        'txtDigerUnvan
        '
        Me.txtDigerUnvan.Location = New System.Drawing.Point(121, 29)
        Me.txtDigerUnvan.Name = "txtDigerUnvan"
        Me.txtDigerUnvan.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerUnvan.TabIndex = 0
        '
        'txtDigerBulvar
        '
        Me.txtDigerBulvar.Location = New System.Drawing.Point(121, 107)
        Me.txtDigerBulvar.Name = "txtDigerBulvar"
        Me.txtDigerBulvar.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerBulvar.TabIndex = 3
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(10, 291)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl47.TabIndex = 0
        Me.LabelControl47.Text = "Posta Kodu"
        '
        'txtDigerMahalle
        '
        Me.txtDigerMahalle.Location = New System.Drawing.Point(121, 237)
        Me.txtDigerMahalle.Name = "txtDigerMahalle"
        Me.txtDigerMahalle.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerMahalle.TabIndex = 8
        '
        'txtDigerVerHesNo
        '
        Me.txtDigerVerHesNo.Location = New System.Drawing.Point(121, 55)
        Me.txtDigerVerHesNo.Name = "txtDigerVerHesNo"
        Me.txtDigerVerHesNo.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerVerHesNo.TabIndex = 1
        '
        'txtDigerBinaAdi
        '
        Me.txtDigerBinaAdi.Location = New System.Drawing.Point(121, 133)
        Me.txtDigerBinaAdi.Name = "txtDigerBinaAdi"
        Me.txtDigerBinaAdi.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerBinaAdi.TabIndex = 4
        '
        'LabelControl58
        '
        Me.LabelControl58.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl58.TabIndex = 0
        Me.LabelControl58.Text = "Unvanı"
        '
        'LabelControl48
        '
        Me.LabelControl48.Location = New System.Drawing.Point(10, 110)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl48.TabIndex = 0
        Me.LabelControl48.Text = "Bulvar/Cadde/Sokak"
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(10, 213)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl49.TabIndex = 0
        Me.LabelControl49.Text = "Kasaba/Köy"
        '
        'txtDigerEPosta
        '
        Me.txtDigerEPosta.Location = New System.Drawing.Point(121, 81)
        Me.txtDigerEPosta.Name = "txtDigerEPosta"
        Me.txtDigerEPosta.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerEPosta.TabIndex = 2
        '
        'txtDigerBinaNo
        '
        Me.txtDigerBinaNo.Location = New System.Drawing.Point(121, 159)
        Me.txtDigerBinaNo.Name = "txtDigerBinaNo"
        Me.txtDigerBinaNo.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerBinaNo.TabIndex = 5
        '
        'txtDigerKasaba
        '
        Me.txtDigerKasaba.Location = New System.Drawing.Point(121, 211)
        Me.txtDigerKasaba.Name = "txtDigerKasaba"
        Me.txtDigerKasaba.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerKasaba.TabIndex = 7
        '
        'LabelControl57
        '
        Me.LabelControl57.Location = New System.Drawing.Point(10, 57)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl57.TabIndex = 0
        Me.LabelControl57.Text = "Vergi Hesap No"
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(10, 187)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl50.TabIndex = 0
        Me.LabelControl50.Text = "Kapı No"
        '
        'LabelControl51
        '
        Me.LabelControl51.Location = New System.Drawing.Point(10, 135)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl51.TabIndex = 0
        Me.LabelControl51.Text = "Bina Adı"
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(10, 317)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl52.TabIndex = 0
        Me.LabelControl52.Text = "Ülke"
        '
        'txtDigerPostaKodu
        '
        Me.txtDigerPostaKodu.Location = New System.Drawing.Point(121, 289)
        Me.txtDigerPostaKodu.Name = "txtDigerPostaKodu"
        Me.txtDigerPostaKodu.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerPostaKodu.TabIndex = 10
        '
        'txtDigerKapiNo
        '
        Me.txtDigerKapiNo.Location = New System.Drawing.Point(121, 185)
        Me.txtDigerKapiNo.Name = "txtDigerKapiNo"
        Me.txtDigerKapiNo.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerKapiNo.TabIndex = 6
        '
        'txtDigerSehir
        '
        Me.txtDigerSehir.Location = New System.Drawing.Point(121, 263)
        Me.txtDigerSehir.Name = "txtDigerSehir"
        Me.txtDigerSehir.Size = New System.Drawing.Size(384, 20)
        Me.txtDigerSehir.TabIndex = 9
        '
        'LabelControl56
        '
        Me.LabelControl56.Location = New System.Drawing.Point(10, 83)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl56.TabIndex = 0
        Me.LabelControl56.Text = "E-Posta Adresi"
        '
        'LabelControl53
        '
        Me.LabelControl53.Location = New System.Drawing.Point(10, 239)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl53.TabIndex = 0
        Me.LabelControl53.Text = "Mahalle/Semt/İlçe"
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(10, 161)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl54.TabIndex = 0
        Me.LabelControl54.Text = "Bina No"
        '
        'LabelControl55
        '
        Me.LabelControl55.Location = New System.Drawing.Point(10, 265)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl55.TabIndex = 0
        Me.LabelControl55.Text = "Şehir"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 24)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.PageIsletmeBilgileri
        Me.XtraTabControl1.Size = New System.Drawing.Size(626, 549)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PageIsletmeBilgileri, Me.PageEImzaBilgileri, Me.PageDiger})
        '
        'PageIsletmeBilgileri
        '
        Me.PageIsletmeBilgileri.Controls.Add(Me.GroupControl8)
        Me.PageIsletmeBilgileri.Controls.Add(Me.GroupControl1)
        Me.PageIsletmeBilgileri.Controls.Add(Me.GroupControl15)
        Me.PageIsletmeBilgileri.Controls.Add(Me.GroupControl3)
        Me.PageIsletmeBilgileri.Controls.Add(Me.GroupControl2)
        Me.PageIsletmeBilgileri.Controls.Add(Me.GroupControl5)
        Me.PageIsletmeBilgileri.ImageOptions.Image = CType(resources.GetObject("PageIsletmeBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.PageIsletmeBilgileri.Name = "PageIsletmeBilgileri"
        Me.PageIsletmeBilgileri.Size = New System.Drawing.Size(624, 521)
        Me.PageIsletmeBilgileri.Text = "İşletme Bilgileri"
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl8.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl8.Controls.Add(Me.BtnEditMerkezIsyeri)
        Me.GroupControl8.Controls.Add(Me.LabelControl28)
        Me.GroupControl8.Location = New System.Drawing.Point(258, 415)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(363, 57)
        Me.GroupControl8.TabIndex = 5
        Me.GroupControl8.Text = "Merkez Bilgileri"
        '
        'BtnEditMerkezIsyeri
        '
        Me.BtnEditMerkezIsyeri.Location = New System.Drawing.Point(120, 28)
        Me.BtnEditMerkezIsyeri.Name = "BtnEditMerkezIsyeri"
        Me.BtnEditMerkezIsyeri.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BtnEditMerkezIsyeri.Size = New System.Drawing.Size(239, 20)
        Me.BtnEditMerkezIsyeri.TabIndex = 0
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(10, 31)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl28.TabIndex = 0
        Me.LabelControl28.Text = "Merkez İşyeri Kodu"
        '
        'PageEImzaBilgileri
        '
        Me.PageEImzaBilgileri.Controls.Add(Me.GroupControl13)
        Me.PageEImzaBilgileri.Controls.Add(Me.GroupControl9)
        Me.PageEImzaBilgileri.Controls.Add(Me.GroupControl12)
        Me.PageEImzaBilgileri.Controls.Add(Me.GroupControl11)
        Me.PageEImzaBilgileri.Controls.Add(Me.GroupControl10)
        Me.PageEImzaBilgileri.ImageOptions.Image = CType(resources.GetObject("PageEImzaBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.PageEImzaBilgileri.Name = "PageEImzaBilgileri"
        Me.PageEImzaBilgileri.Size = New System.Drawing.Size(624, 521)
        Me.PageEImzaBilgileri.Text = "E-İmza Bilgileri"
        '
        'PageDiger
        '
        Me.PageDiger.Controls.Add(Me.GroupControl14)
        Me.PageDiger.ImageOptions.Image = CType(resources.GetObject("PageDiger.ImageOptions.Image"), System.Drawing.Image)
        Me.PageDiger.Name = "PageDiger"
        Me.PageDiger.Size = New System.Drawing.Size(624, 521)
        Me.PageDiger.Text = "Diğer"
        '
        'FrmIsletmeBilgileri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(626, 573)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MaximizeBox = False
        Me.Name = "FrmIsletmeBilgileri"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşletme/E-İmza Oluşturma Bilgileri"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.GroupControl15.PerformLayout()
        CType(Me.txtIsletmeWebAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeTelNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeFaksNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeEPostaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtIsletmeMerkezi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeVerDaireKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeVerDaireAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeVerDaireHesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.txtIsletmeKimlikTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtIsletmeUlke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeBulvar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeMahalle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeBinaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeBinaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeKasaba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmePostaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeKapiNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeSehir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtIsletmeMersisNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeSirketTürü.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeFaalKonu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeTicSicNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeSoyadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeFaalTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeTcNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsletmeUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        CType(Me.txtEImzaWebAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaTelNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaFaks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaEpostaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        CType(Me.txtEImzaUlke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaBulvar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaMahalle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaBinaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaBinaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaKasaba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaPostaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaKapiNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaSehir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        CType(Me.RadioEImzaKimlikTur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        CType(Me.txtEImzaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaSoyad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEImzaUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.txtEImzaVerHesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditEImzaTC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        Me.GroupControl14.PerformLayout()
        CType(Me.txtDigerUlke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerBulvar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerMahalle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerVerHesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerBinaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerEPosta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerBinaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerKasaba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerPostaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerKapiNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigerSehir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.PageIsletmeBilgileri.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.BtnEditMerkezIsyeri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageEImzaBilgileri.ResumeLayout(False)
        Me.PageDiger.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
