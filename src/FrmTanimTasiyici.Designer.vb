<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTanimTasiyici
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasKod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasUnvan2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasUnvan3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasYetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtTasYetkili2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTasYetkili3 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbTasAktif = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasVergiHesNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtTasVergiKod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasTcNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasVergiDaireAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasAcik2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTasAcik3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTasAcik1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTasOzKod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTasOzKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTasOzKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasUnvan2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasUnvan3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasYetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasYetkili2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasYetkili3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.cmbTasAktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasVergiHesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasVergiKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasTcNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasVergiDaireAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtTasAcik2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasAcik3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasAcik1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtTasOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTasOzKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnYeni, Me.btnSil, Me.btnListe, Me.BarButtonItem6, Me.btnKapat})
        Me.BarManager1.MaxItemId = 7
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet Yeni"
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = My.Resources.Resources.saveandnew_16x16
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 2
        Me.btnYeni.ImageOptions.Image = My.Resources.Resources.additem_16x163
        Me.btnYeni.ImageOptions.LargeImage = My.Resources.Resources.additem_32x323
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 3
        Me.btnSil.ImageOptions.Image = My.Resources.Resources.deletelist_16x16
        Me.btnSil.Name = "btnSil"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Liste"
        Me.btnListe.Id = 4
        Me.btnListe.ImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x16
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnListe.Name = "btnListe"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 6
        Me.btnKapat.ImageOptions.Image = My.Resources.Resources.close_16x161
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
        Me.barDockControlTop.Size = New System.Drawing.Size(565, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 633)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(565, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 609)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(565, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 609)
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 34)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Taşıyıcı Kod"
        '
        'txtTasKod
        '
        Me.txtTasKod.EnterMoveNextControl = True
        Me.txtTasKod.Location = New System.Drawing.Point(125, 32)
        Me.txtTasKod.MenuManager = Me.BarManager1
        Me.txtTasKod.Name = "txtTasKod"
        Me.txtTasKod.Size = New System.Drawing.Size(265, 20)
        Me.txtTasKod.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 86)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(34, 15)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Ünvan"
        '
        'txtTasUnvan
        '
        Me.txtTasUnvan.EnterMoveNextControl = True
        Me.txtTasUnvan.Location = New System.Drawing.Point(125, 84)
        Me.txtTasUnvan.Name = "txtTasUnvan"
        Me.txtTasUnvan.Properties.MaxLength = 80
        Me.txtTasUnvan.Size = New System.Drawing.Size(432, 20)
        Me.txtTasUnvan.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 112)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Ünvan 2"
        '
        'txtTasUnvan2
        '
        Me.txtTasUnvan2.EnterMoveNextControl = True
        Me.txtTasUnvan2.Location = New System.Drawing.Point(125, 110)
        Me.txtTasUnvan2.Name = "txtTasUnvan2"
        Me.txtTasUnvan2.Properties.MaxLength = 80
        Me.txtTasUnvan2.Size = New System.Drawing.Size(432, 20)
        Me.txtTasUnvan2.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(12, 138)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Ünvan 3"
        '
        'txtTasUnvan3
        '
        Me.txtTasUnvan3.EnterMoveNextControl = True
        Me.txtTasUnvan3.Location = New System.Drawing.Point(125, 136)
        Me.txtTasUnvan3.Name = "txtTasUnvan3"
        Me.txtTasUnvan3.Properties.MaxLength = 80
        Me.txtTasUnvan3.Size = New System.Drawing.Size(432, 20)
        Me.txtTasUnvan3.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 164)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(34, 15)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Yetkili"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 190)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl6.TabIndex = 14
        Me.LabelControl6.Text = "Yetkili 2"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(12, 216)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl7.TabIndex = 15
        Me.LabelControl7.Text = "Yetkili 3"
        '
        'txtTasYetkili
        '
        Me.txtTasYetkili.EnterMoveNextControl = True
        Me.txtTasYetkili.Location = New System.Drawing.Point(125, 162)
        Me.txtTasYetkili.Name = "txtTasYetkili"
        Me.txtTasYetkili.Properties.MaxLength = 80
        Me.txtTasYetkili.Size = New System.Drawing.Size(432, 20)
        Me.txtTasYetkili.TabIndex = 5
        '
        'txtTasYetkili2
        '
        Me.txtTasYetkili2.EnterMoveNextControl = True
        Me.txtTasYetkili2.Location = New System.Drawing.Point(125, 188)
        Me.txtTasYetkili2.Name = "txtTasYetkili2"
        Me.txtTasYetkili2.Properties.MaxLength = 80
        Me.txtTasYetkili2.Size = New System.Drawing.Size(432, 20)
        Me.txtTasYetkili2.TabIndex = 6
        '
        'txtTasYetkili3
        '
        Me.txtTasYetkili3.EnterMoveNextControl = True
        Me.txtTasYetkili3.Location = New System.Drawing.Point(125, 214)
        Me.txtTasYetkili3.Name = "txtTasYetkili3"
        Me.txtTasYetkili3.Properties.MaxLength = 80
        Me.txtTasYetkili3.Size = New System.Drawing.Size(432, 20)
        Me.txtTasYetkili3.TabIndex = 7
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = My.Resources.Resources.about_16x16
        Me.GroupControl2.Controls.Add(Me.cmbTasAktif)
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.txtTasUnvan)
        Me.GroupControl2.Controls.Add(Me.txtTasYetkili3)
        Me.GroupControl2.Controls.Add(Me.txtTasUnvan2)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtTasKod)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtTasYetkili2)
        Me.GroupControl2.Controls.Add(Me.txtTasUnvan3)
        Me.GroupControl2.Controls.Add(Me.txtTasYetkili)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 24)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(565, 244)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Genel Bilgiler"
        '
        'cmbTasAktif
        '
        Me.cmbTasAktif.Location = New System.Drawing.Point(125, 58)
        Me.cmbTasAktif.MenuManager = Me.BarManager1
        Me.cmbTasAktif.Name = "cmbTasAktif"
        Me.cmbTasAktif.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTasAktif.Properties.Items.AddRange(New Object() {"Aktif", "Pasif"})
        Me.cmbTasAktif.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTasAktif.Size = New System.Drawing.Size(132, 20)
        Me.cmbTasAktif.TabIndex = 1
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(12, 60)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(92, 15)
        Me.LabelControl18.TabIndex = 9
        Me.LabelControl18.Text = "Taşıyıcı Aktif Mi ?"
        '
        'txtTasVergiHesNo
        '
        Me.txtTasVergiHesNo.EnterMoveNextControl = True
        Me.txtTasVergiHesNo.Location = New System.Drawing.Point(125, 84)
        Me.txtTasVergiHesNo.Name = "txtTasVergiHesNo"
        Me.txtTasVergiHesNo.Properties.MaxLength = 10
        Me.txtTasVergiHesNo.Size = New System.Drawing.Size(267, 20)
        Me.txtTasVergiHesNo.TabIndex = 2
        '
        'txtTasVergiKod
        '
        Me.txtTasVergiKod.EnterMoveNextControl = True
        Me.txtTasVergiKod.Location = New System.Drawing.Point(125, 32)
        Me.txtTasVergiKod.Name = "txtTasVergiKod"
        Me.txtTasVergiKod.Properties.MaxLength = 4
        Me.txtTasVergiKod.Size = New System.Drawing.Size(267, 20)
        Me.txtTasVergiKod.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(12, 87)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl8.TabIndex = 6
        Me.LabelControl8.Text = "Vergi Hesap No"
        '
        'txtTasTcNo
        '
        Me.txtTasTcNo.EnterMoveNextControl = True
        Me.txtTasTcNo.Location = New System.Drawing.Point(125, 110)
        Me.txtTasTcNo.Name = "txtTasTcNo"
        Me.txtTasTcNo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.txtTasTcNo.Properties.MaskSettings.Set("mask", "")
        Me.txtTasTcNo.Properties.MaxLength = 11
        Me.txtTasTcNo.Size = New System.Drawing.Size(132, 20)
        Me.txtTasTcNo.TabIndex = 3
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(12, 61)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl9.TabIndex = 5
        Me.LabelControl9.Text = "Vergi Dairesi"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(12, 113)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl10.TabIndex = 7
        Me.LabelControl10.Text = "TC Kimlik No"
        '
        'txtTasVergiDaireAdi
        '
        Me.txtTasVergiDaireAdi.EnterMoveNextControl = True
        Me.txtTasVergiDaireAdi.Location = New System.Drawing.Point(125, 58)
        Me.txtTasVergiDaireAdi.Name = "txtTasVergiDaireAdi"
        Me.txtTasVergiDaireAdi.Properties.MaxLength = 40
        Me.txtTasVergiDaireAdi.Size = New System.Drawing.Size(267, 20)
        Me.txtTasVergiDaireAdi.TabIndex = 1
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(100, 15)
        Me.LabelControl11.TabIndex = 4
        Me.LabelControl11.Text = "Vergi Dairesi Kodu"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = My.Resources.Resources.contact_16x16
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.txtTasVergiDaireAdi)
        Me.GroupControl1.Controls.Add(Me.txtTasTcNo)
        Me.GroupControl1.Controls.Add(Me.txtTasVergiHesNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.txtTasVergiKod)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 268)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(565, 141)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Vergi Bilgileri"
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = My.Resources.Resources.pielabelstooltips_16x16
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.txtTasAcik2)
        Me.GroupControl3.Controls.Add(Me.txtTasAcik3)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.txtTasAcik1)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 409)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(565, 109)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Açıklamalar"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl12.TabIndex = 3
        Me.LabelControl12.Text = "Açıklama 1"
        '
        'txtTasAcik2
        '
        Me.txtTasAcik2.EnterMoveNextControl = True
        Me.txtTasAcik2.Location = New System.Drawing.Point(125, 55)
        Me.txtTasAcik2.Name = "txtTasAcik2"
        Me.txtTasAcik2.Properties.MaxLength = 80
        Me.txtTasAcik2.Size = New System.Drawing.Size(432, 20)
        Me.txtTasAcik2.TabIndex = 1
        '
        'txtTasAcik3
        '
        Me.txtTasAcik3.EnterMoveNextControl = True
        Me.txtTasAcik3.Location = New System.Drawing.Point(125, 81)
        Me.txtTasAcik3.Name = "txtTasAcik3"
        Me.txtTasAcik3.Properties.MaxLength = 80
        Me.txtTasAcik3.Size = New System.Drawing.Size(432, 20)
        Me.txtTasAcik3.TabIndex = 2
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl13.TabIndex = 4
        Me.LabelControl13.Text = "Açıklama 2"
        '
        'txtTasAcik1
        '
        Me.txtTasAcik1.EnterMoveNextControl = True
        Me.txtTasAcik1.Location = New System.Drawing.Point(125, 29)
        Me.txtTasAcik1.Name = "txtTasAcik1"
        Me.txtTasAcik1.Properties.MaxLength = 80
        Me.txtTasAcik1.Size = New System.Drawing.Size(432, 20)
        Me.txtTasAcik1.TabIndex = 0
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(12, 84)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl14.TabIndex = 5
        Me.LabelControl14.Text = "Açıklama 3"
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = My.Resources.Resources.publicfix_16x16
        Me.GroupControl4.Controls.Add(Me.txtTasOzKod3)
        Me.GroupControl4.Controls.Add(Me.txtTasOzKod2)
        Me.GroupControl4.Controls.Add(Me.txtTasOzKod)
        Me.GroupControl4.Controls.Add(Me.LabelControl15)
        Me.GroupControl4.Controls.Add(Me.LabelControl16)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 518)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(565, 115)
        Me.GroupControl4.TabIndex = 3
        Me.GroupControl4.Text = "Özel Kodlar"
        '
        'txtTasOzKod3
        '
        Me.txtTasOzKod3.EnterMoveNextControl = True
        Me.txtTasOzKod3.Location = New System.Drawing.Point(125, 84)
        Me.txtTasOzKod3.Name = "txtTasOzKod3"
        Me.txtTasOzKod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtTasOzKod3.Properties.MaxLength = 40
        Me.txtTasOzKod3.Size = New System.Drawing.Size(266, 20)
        Me.txtTasOzKod3.TabIndex = 2
        '
        'txtTasOzKod2
        '
        Me.txtTasOzKod2.EnterMoveNextControl = True
        Me.txtTasOzKod2.Location = New System.Drawing.Point(125, 58)
        Me.txtTasOzKod2.Name = "txtTasOzKod2"
        Me.txtTasOzKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtTasOzKod2.Properties.MaxLength = 40
        Me.txtTasOzKod2.Size = New System.Drawing.Size(266, 20)
        Me.txtTasOzKod2.TabIndex = 1
        '
        'txtTasOzKod
        '
        Me.txtTasOzKod.EnterMoveNextControl = True
        Me.txtTasOzKod.Location = New System.Drawing.Point(125, 32)
        Me.txtTasOzKod.MenuManager = Me.BarManager1
        Me.txtTasOzKod.Name = "txtTasOzKod"
        Me.txtTasOzKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtTasOzKod.Properties.MaxLength = 40
        Me.txtTasOzKod.Size = New System.Drawing.Size(266, 20)
        Me.txtTasOzKod.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(12, 34)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl15.TabIndex = 3
        Me.LabelControl15.Text = "Özel Kod 1"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(12, 60)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl16.TabIndex = 4
        Me.LabelControl16.Text = "Özel Kod 2"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(12, 86)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl17.TabIndex = 5
        Me.LabelControl17.Text = "Özel Kod 3"
        '
        'FrmTanimTasiyici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 633)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = My.Resources.Resources.boresume_16x16
        Me.MaximizeBox = False
        Me.Name = "FrmTanimTasiyici"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Taşıyıcı Tanım"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasUnvan2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasUnvan3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasYetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasYetkili2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasYetkili3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.cmbTasAktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasVergiHesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasVergiKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasTcNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasVergiDaireAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtTasAcik2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasAcik3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasAcik1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtTasOzKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasOzKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasOzKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKaydetYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtTasKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasVergiDaireAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasVergiHesNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasVergiKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasTcNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasUnvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasYetkili3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasUnvan3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasYetkili As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasYetkili2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasUnvan2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasAcik2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasAcik3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTasAcik1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtTasOzKod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtTasOzKod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtTasOzKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cmbTasAktif As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
End Class
