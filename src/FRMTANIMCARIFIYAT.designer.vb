<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTanimCariFiyat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTanimCariFiyat))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCarFiyat = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCARFIYKODTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYSTKTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCARFIYDEPKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDepKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCARFIYBASMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYBITMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secFiyatNo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCARFIYTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYDOVKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDovKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCARFIYDOVTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDovizTuru = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colCARFIYISKYUZ1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYISKYUZ2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYISKYUZ3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYISKYUZ4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYISKYUZ5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYKDVNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYKDVFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYBASTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYBITTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYTARTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYTARGUN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYSAAT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCARFIYSAAT2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtGrupAciklamasi = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrupKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCariBilgi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secCari = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCarFiyat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDepKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secFiyatNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDovKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDovizTuru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtGrupAciklamasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCariBilgi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secCari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewCarFiyat
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secDepKod, Me.secStkKod, Me.secDovKod, Me.secDovizTuru, Me.secFiyatNo})
        Me.GridControl1.Size = New System.Drawing.Size(1901, 372)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCarFiyat})
        '
        'GridViewCarFiyat
        '
        Me.GridViewCarFiyat.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridViewCarFiyat.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridViewCarFiyat.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewCarFiyat.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridViewCarFiyat.ColumnPanelRowHeight = 35
        Me.GridViewCarFiyat.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCARFIYKODTIP, Me.colCARFIYSTKTIP, Me.colCARFIYSTKKOD, Me.colCARFIYDEPKOD, Me.colCARFIYBASMIKTAR, Me.colCARFIYBITMIKTAR, Me.colCARFIYNO, Me.colCARFIYTUTAR, Me.colCARFIYDOVKOD, Me.colCARFIYDOVTUR, Me.colCARFIYISKYUZ1, Me.colCARFIYISKYUZ2, Me.colCARFIYISKYUZ3, Me.colCARFIYISKYUZ4, Me.colCARFIYISKYUZ5, Me.colCARFIYKDVNO, Me.colCARFIYKDVFLAG, Me.colCARFIYBASTAR, Me.colCARFIYBITTAR, Me.colCARFIYTARTIP, Me.colCARFIYTARGUN, Me.colCARFIYSAAT1, Me.colCARFIYSAAT2, Me.GridColumn1})
        Me.GridViewCarFiyat.GridControl = Me.GridControl1
        Me.GridViewCarFiyat.IndicatorWidth = 40
        Me.GridViewCarFiyat.Name = "GridViewCarFiyat"
        Me.GridViewCarFiyat.OptionsView.ColumnAutoWidth = False
        Me.GridViewCarFiyat.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewCarFiyat.OptionsView.ShowGroupPanel = False
        '
        'colCARFIYKODTIP
        '
        Me.colCARFIYKODTIP.Caption = "Kart Tipi"
        Me.colCARFIYKODTIP.FieldName = "CARFIYKODTIP"
        Me.colCARFIYKODTIP.Name = "colCARFIYKODTIP"
        Me.colCARFIYKODTIP.Visible = True
        Me.colCARFIYKODTIP.VisibleIndex = 0
        Me.colCARFIYKODTIP.Width = 109
        '
        'colCARFIYSTKTIP
        '
        Me.colCARFIYSTKTIP.Caption = "Kod Tipi"
        Me.colCARFIYSTKTIP.FieldName = "CARFIYSTKTIP"
        Me.colCARFIYSTKTIP.Name = "colCARFIYSTKTIP"
        Me.colCARFIYSTKTIP.Visible = True
        Me.colCARFIYSTKTIP.VisibleIndex = 1
        Me.colCARFIYSTKTIP.Width = 89
        '
        'colCARFIYSTKKOD
        '
        Me.colCARFIYSTKKOD.Caption = "Ürün Kodu"
        Me.colCARFIYSTKKOD.ColumnEdit = Me.secStkKod
        Me.colCARFIYSTKKOD.FieldName = "CARFIYSTKKOD"
        Me.colCARFIYSTKKOD.Name = "colCARFIYSTKKOD"
        Me.colCARFIYSTKKOD.Visible = True
        Me.colCARFIYSTKKOD.VisibleIndex = 2
        Me.colCARFIYSTKKOD.Width = 97
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secStkKod.Name = "secStkKod"
        '
        'colCARFIYDEPKOD
        '
        Me.colCARFIYDEPKOD.Caption = "Depo Kodu"
        Me.colCARFIYDEPKOD.ColumnEdit = Me.secDepKod
        Me.colCARFIYDEPKOD.FieldName = "CARFIYDEPKOD"
        Me.colCARFIYDEPKOD.Name = "colCARFIYDEPKOD"
        Me.colCARFIYDEPKOD.Visible = True
        Me.colCARFIYDEPKOD.VisibleIndex = 4
        '
        'secDepKod
        '
        Me.secDepKod.AutoHeight = False
        Me.secDepKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secDepKod.Name = "secDepKod"
        '
        'colCARFIYBASMIKTAR
        '
        Me.colCARFIYBASMIKTAR.Caption = "Başlangıç Miktarı"
        Me.colCARFIYBASMIKTAR.FieldName = "CARFIYBASMIKTAR"
        Me.colCARFIYBASMIKTAR.Name = "colCARFIYBASMIKTAR"
        Me.colCARFIYBASMIKTAR.Visible = True
        Me.colCARFIYBASMIKTAR.VisibleIndex = 5
        '
        'colCARFIYBITMIKTAR
        '
        Me.colCARFIYBITMIKTAR.Caption = "Bitiş Miktarı"
        Me.colCARFIYBITMIKTAR.FieldName = "CARFIYBITMIKTAR"
        Me.colCARFIYBITMIKTAR.Name = "colCARFIYBITMIKTAR"
        Me.colCARFIYBITMIKTAR.Visible = True
        Me.colCARFIYBITMIKTAR.VisibleIndex = 6
        '
        'colCARFIYNO
        '
        Me.colCARFIYNO.Caption = "Fiyat No"
        Me.colCARFIYNO.ColumnEdit = Me.secFiyatNo
        Me.colCARFIYNO.FieldName = "CARFIYNO"
        Me.colCARFIYNO.Name = "colCARFIYNO"
        Me.colCARFIYNO.Visible = True
        Me.colCARFIYNO.VisibleIndex = 7
        '
        'secFiyatNo
        '
        Me.secFiyatNo.AutoHeight = False
        Me.secFiyatNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secFiyatNo.Name = "secFiyatNo"
        '
        'colCARFIYTUTAR
        '
        Me.colCARFIYTUTAR.Caption = "Tutar"
        Me.colCARFIYTUTAR.DisplayFormat.FormatString = "n3"
        Me.colCARFIYTUTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCARFIYTUTAR.FieldName = "CARFIYTUTAR"
        Me.colCARFIYTUTAR.Name = "colCARFIYTUTAR"
        Me.colCARFIYTUTAR.Visible = True
        Me.colCARFIYTUTAR.VisibleIndex = 8
        '
        'colCARFIYDOVKOD
        '
        Me.colCARFIYDOVKOD.Caption = "Döviz Kodu"
        Me.colCARFIYDOVKOD.ColumnEdit = Me.secDovKod
        Me.colCARFIYDOVKOD.FieldName = "CARFIYDOVKOD"
        Me.colCARFIYDOVKOD.Name = "colCARFIYDOVKOD"
        Me.colCARFIYDOVKOD.Visible = True
        Me.colCARFIYDOVKOD.VisibleIndex = 9
        '
        'secDovKod
        '
        Me.secDovKod.AutoHeight = False
        Me.secDovKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secDovKod.Name = "secDovKod"
        '
        'colCARFIYDOVTUR
        '
        Me.colCARFIYDOVTUR.Caption = "Döviz Türü"
        Me.colCARFIYDOVTUR.ColumnEdit = Me.secDovizTuru
        Me.colCARFIYDOVTUR.FieldName = "CARFIYDOVTUR"
        Me.colCARFIYDOVTUR.Name = "colCARFIYDOVTUR"
        Me.colCARFIYDOVTUR.Visible = True
        Me.colCARFIYDOVTUR.VisibleIndex = 10
        '
        'secDovizTuru
        '
        Me.secDovizTuru.AutoHeight = False
        Me.secDovizTuru.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secDovizTuru.Name = "secDovizTuru"
        '
        'colCARFIYISKYUZ1
        '
        Me.colCARFIYISKYUZ1.Caption = "Isk.1 (%)"
        Me.colCARFIYISKYUZ1.FieldName = "CARFIYISKYUZ1"
        Me.colCARFIYISKYUZ1.Name = "colCARFIYISKYUZ1"
        Me.colCARFIYISKYUZ1.Visible = True
        Me.colCARFIYISKYUZ1.VisibleIndex = 11
        '
        'colCARFIYISKYUZ2
        '
        Me.colCARFIYISKYUZ2.Caption = "Isk.2 (%)"
        Me.colCARFIYISKYUZ2.FieldName = "CARFIYISKYUZ2"
        Me.colCARFIYISKYUZ2.Name = "colCARFIYISKYUZ2"
        Me.colCARFIYISKYUZ2.Visible = True
        Me.colCARFIYISKYUZ2.VisibleIndex = 12
        '
        'colCARFIYISKYUZ3
        '
        Me.colCARFIYISKYUZ3.Caption = "Isk.3 (%)"
        Me.colCARFIYISKYUZ3.FieldName = "CARFIYISKYUZ3"
        Me.colCARFIYISKYUZ3.Name = "colCARFIYISKYUZ3"
        Me.colCARFIYISKYUZ3.Visible = True
        Me.colCARFIYISKYUZ3.VisibleIndex = 13
        '
        'colCARFIYISKYUZ4
        '
        Me.colCARFIYISKYUZ4.Caption = "Isk.4 (%)"
        Me.colCARFIYISKYUZ4.FieldName = "CARFIYISKYUZ4"
        Me.colCARFIYISKYUZ4.Name = "colCARFIYISKYUZ4"
        Me.colCARFIYISKYUZ4.Visible = True
        Me.colCARFIYISKYUZ4.VisibleIndex = 14
        '
        'colCARFIYISKYUZ5
        '
        Me.colCARFIYISKYUZ5.Caption = "Isk.5 (%)"
        Me.colCARFIYISKYUZ5.FieldName = "CARFIYISKYUZ5"
        Me.colCARFIYISKYUZ5.Name = "colCARFIYISKYUZ5"
        Me.colCARFIYISKYUZ5.Visible = True
        Me.colCARFIYISKYUZ5.VisibleIndex = 15
        '
        'colCARFIYKDVNO
        '
        Me.colCARFIYKDVNO.Caption = "Kdv No"
        Me.colCARFIYKDVNO.FieldName = "CARFIYKDVNO"
        Me.colCARFIYKDVNO.Name = "colCARFIYKDVNO"
        Me.colCARFIYKDVNO.Visible = True
        Me.colCARFIYKDVNO.VisibleIndex = 16
        '
        'colCARFIYKDVFLAG
        '
        Me.colCARFIYKDVFLAG.Caption = "Kdv Dahil Mi ?"
        Me.colCARFIYKDVFLAG.FieldName = "CARFIYKDVFLAG"
        Me.colCARFIYKDVFLAG.Name = "colCARFIYKDVFLAG"
        Me.colCARFIYKDVFLAG.Visible = True
        Me.colCARFIYKDVFLAG.VisibleIndex = 17
        '
        'colCARFIYBASTAR
        '
        Me.colCARFIYBASTAR.Caption = "Başlangıç Tarihi"
        Me.colCARFIYBASTAR.FieldName = "CARFIYBASTAR"
        Me.colCARFIYBASTAR.Name = "colCARFIYBASTAR"
        Me.colCARFIYBASTAR.Visible = True
        Me.colCARFIYBASTAR.VisibleIndex = 18
        '
        'colCARFIYBITTAR
        '
        Me.colCARFIYBITTAR.Caption = "Bitiş Tarihi"
        Me.colCARFIYBITTAR.FieldName = "CARFIYBITTAR"
        Me.colCARFIYBITTAR.Name = "colCARFIYBITTAR"
        Me.colCARFIYBITTAR.Visible = True
        Me.colCARFIYBITTAR.VisibleIndex = 19
        '
        'colCARFIYTARTIP
        '
        Me.colCARFIYTARTIP.FieldName = "CARFIYTARTIP"
        Me.colCARFIYTARTIP.Name = "colCARFIYTARTIP"
        '
        'colCARFIYTARGUN
        '
        Me.colCARFIYTARGUN.FieldName = "CARFIYTARGUN"
        Me.colCARFIYTARGUN.Name = "colCARFIYTARGUN"
        '
        'colCARFIYSAAT1
        '
        Me.colCARFIYSAAT1.FieldName = "CARFIYSAAT1"
        Me.colCARFIYSAAT1.Name = "colCARFIYSAAT1"
        '
        'colCARFIYSAAT2
        '
        Me.colCARFIYSAAT2.FieldName = "CARFIYSAAT2"
        Me.colCARFIYSAAT2.Name = "colCARFIYSAAT2"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ürün Cinsi / Açıklama"
        Me.GridColumn1.FieldName = "CARFIYSTKCINS"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 196
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem3, Me.BarButtonItem5})
        Me.BarManager1.MaxItemId = 5
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BarButtonItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BarButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BarButtonItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.DrawSizeGrip = True
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.RotateWhenVertical = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Yeni"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Kapat"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1903, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 537)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1903, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 513)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1903, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 513)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtGrupAciklamasi)
        Me.GroupControl2.Controls.Add(Me.txtGrupAdi)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.txtGrupKodu)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 24)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1903, 113)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Bilgiler"
        '
        'txtGrupAciklamasi
        '
        Me.txtGrupAciklamasi.Location = New System.Drawing.Point(101, 81)
        Me.txtGrupAciklamasi.Name = "txtGrupAciklamasi"
        Me.txtGrupAciklamasi.Size = New System.Drawing.Size(301, 20)
        Me.txtGrupAciklamasi.TabIndex = 1
        '
        'txtGrupAdi
        '
        Me.txtGrupAdi.Location = New System.Drawing.Point(101, 55)
        Me.txtGrupAdi.Name = "txtGrupAdi"
        Me.txtGrupAdi.Size = New System.Drawing.Size(301, 20)
        Me.txtGrupAdi.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 84)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Fiyat Açıklaması"
        '
        'txtGrupKodu
        '
        Me.txtGrupKodu.Location = New System.Drawing.Point(101, 29)
        Me.txtGrupKodu.MenuManager = Me.BarManager1
        Me.txtGrupKodu.Name = "txtGrupKodu"
        Me.txtGrupKodu.Size = New System.Drawing.Size(135, 20)
        Me.txtGrupKodu.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(10, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Fiyat Adı"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Fiyat Kodu"
        '
        'XtraTabControl1
        '
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.XtraTabControl1.CustomHeaderButtons.AddRange(New DevExpress.XtraTab.Buttons.CustomHeaderButton() {New DevExpress.XtraTab.Buttons.CustomHeaderButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Dışa Ver", -1, True, True, EditorButtonImageOptions1, SerializableAppearanceObject1, "", Nothing, Nothing)})
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 137)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1903, 400)
        Me.XtraTabControl1.TabIndex = 13
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1901, 372)
        Me.XtraTabPage1.Text = "Fiyat Bilgileri"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridControl2)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1901, 372)
        Me.XtraTabPage2.Text = "Cari Bilgileri"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridViewCariBilgi
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secCari})
        Me.GridControl2.Size = New System.Drawing.Size(1901, 372)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCariBilgi})
        '
        'GridViewCariBilgi
        '
        Me.GridViewCariBilgi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridViewCariBilgi.GridControl = Me.GridControl2
        Me.GridViewCariBilgi.Name = "GridViewCariBilgi"
        Me.GridViewCariBilgi.OptionsView.ColumnAutoWidth = False
        Me.GridViewCariBilgi.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewCariBilgi.OptionsView.ShowFooter = True
        Me.GridViewCariBilgi.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Cari Kod"
        Me.GridColumn2.FieldName = "CARKOD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "CARKOD", "{0}")})
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 111
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Cari Ünvan"
        Me.GridColumn3.FieldName = "CARUNVAN"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 232
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.secCari
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'secCari
        '
        Me.secCari.AutoHeight = False
        Me.secCari.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secCari.Name = "secCari"
        Me.secCari.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'FrmTanimCariFiyat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1903, 537)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = My.Resources.Resources.bosale_16x16
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTanimCariFiyat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cari Fiyat Tanımları"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCarFiyat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDepKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secFiyatNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDovKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDovizTuru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtGrupAciklamasi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCariBilgi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secCari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCarFiyat As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents colCARFIYKODTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYSTKTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYDEPKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYBASMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYBITMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYDOVKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYDOVTUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYISKYUZ1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYISKYUZ2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYISKYUZ3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYISKYUZ4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYISKYUZ5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYKDVNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYKDVFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYBASTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYBITTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYTARTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYTARGUN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYSAAT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCARFIYSAAT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtGrupAciklamasi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGrupAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupKodu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents secStkKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secDepKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDovKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secDovizTuru As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCariBilgi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents secFiyatNo As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secCari As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
