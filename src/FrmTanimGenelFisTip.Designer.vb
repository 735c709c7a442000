Partial Class FrmTanimGenelFisTip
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTanimGenelFisTip))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStk = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stkchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secstkislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tabCari = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.carchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabFatura = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.fatchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secfatislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabMuhasebe = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.muhchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secmuhfistipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.sectfrsfis = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tabCekSenet = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seccsnislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seccsncstip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seccsnmftip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.csnchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabIrsaliye = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.irschk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secirsislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabUretim = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.securtislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.urtchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabSiparis = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl9 = New DevExpress.XtraGrid.GridControl()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secsipfisturu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secsipislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tabKasa = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl10 = New DevExpress.XtraGrid.GridControl()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.kaschk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckasislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabBanka = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl11 = New DevExpress.XtraGrid.GridControl()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn79 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn80 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.banchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn82 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn83 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn84 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn85 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn86 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secbanislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tabSatinAlma = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl13 = New DevExpress.XtraGrid.GridControl()
        Me.GridView13 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn87 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn88 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn89 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn90 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn91 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secsatislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn92 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secsatislemturu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabStk.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stkchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secstkislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCari.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.carchk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFatura.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fatchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secfatislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMuhasebe.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.muhchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secmuhfistipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sectfrsfis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCekSenet.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seccsnislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seccsncstip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seccsnmftip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.csnchk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIrsaliye.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.irschk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secirsislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUretim.SuspendLayout()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.securtislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.urtchk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSiparis.SuspendLayout()
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secsipfisturu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secsipislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabKasa.SuspendLayout()
        CType(Me.GridControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kaschk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckasislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBanka.SuspendLayout()
        CType(Me.GridControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.banchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secbanislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSatinAlma.SuspendLayout()
        CType(Me.GridControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secsatislemtipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secsatislemturu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControl1.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 24)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabStk
        Me.XtraTabControl1.Size = New System.Drawing.Size(1225, 484)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStk, Me.tabCari, Me.tabFatura, Me.tabMuhasebe, Me.tabCekSenet, Me.tabIrsaliye, Me.tabUretim, Me.tabSiparis, Me.tabKasa, Me.tabBanka, Me.tabSatinAlma})
        '
        'tabStk
        '
        Me.tabStk.Controls.Add(Me.GridControl1)
        Me.tabStk.Name = "tabStk"
        Me.tabStk.Size = New System.Drawing.Size(1136, 482)
        Me.tabStk.Text = "01-Stok"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secstkislemtipi, Me.stkchk})
        Me.GridControl1.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridControl1.UseDisabledStatePainter = False
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowColumnResizing = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.AllowHtmlDrawGroups = False
        Me.GridView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.NeverAnimate
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "No"
        Me.GridColumn1.DisplayFormat.FormatString = "n0"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "STKGENFTNO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 46
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Fiş Tip Kodu"
        Me.GridColumn2.FieldName = "STKGENFTKOD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 76
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn3.FieldName = "STKGENFTACIKLAMA"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 76
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Kayıt Önceliği"
        Me.GridColumn4.DisplayFormat.FormatString = "n0"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "STKGENFTKAYONC"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 76
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Özel Fiş"
        Me.GridColumn5.ColumnEdit = Me.stkchk
        Me.GridColumn5.DisplayFormat.FormatString = "n0"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "STKGENFTOZELFIS"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 76
        '
        'stkchk
        '
        Me.stkchk.Name = "stkchk"
        Me.stkchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.stkchk.NullText = "0"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Depo"
        Me.GridColumn6.ColumnEdit = Me.stkchk
        Me.GridColumn6.DisplayFormat.FormatString = "n0"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "STKGENFTDEPO"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 76
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "İade Fiş"
        Me.GridColumn7.ColumnEdit = Me.stkchk
        Me.GridColumn7.DisplayFormat.FormatString = "n0"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "STKGENFTIADE"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 76
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "İşlem Tipi"
        Me.GridColumn8.ColumnEdit = Me.secstkislemtipi
        Me.GridColumn8.DisplayFormat.FormatString = "n0"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "STKGENFTTIP"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 76
        '
        'secstkislemtipi
        '
        Me.secstkislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secstkislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[True]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.secstkislemtipi.Name = "secstkislemtipi"
        Me.secstkislemtipi.NullText = ""
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Muhasebe Fişi"
        Me.GridColumn9.ColumnEdit = Me.stkchk
        Me.GridColumn9.FieldName = "STKGENFTMUH"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Tag = True
        Me.GridColumn9.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 80
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.HideWhenMerging = DevExpress.Utils.DefaultBoolean.[False]
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.AutoPopupMode = DevExpress.XtraBars.BarAutoPopupMode.None
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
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
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kapat"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1225, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 508)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1225, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 484)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1225, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 484)
        '
        'tabCari
        '
        Me.tabCari.Controls.Add(Me.GridControl2)
        Me.tabCari.Name = "tabCari"
        Me.tabCari.Size = New System.Drawing.Size(1136, 482)
        Me.tabCari.Text = "02-Cari"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.carchk})
        Me.GridControl2.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.ActiveFilterEnabled = False
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowColumnMoving = False
        Me.GridView2.OptionsCustomization.AllowColumnResizing = False
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView2.OptionsCustomization.AllowSort = False
        Me.GridView2.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView2.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView2.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "No"
        Me.GridColumn10.FieldName = "CARGENFTNO"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Fiş Tip Kodu"
        Me.GridColumn11.FieldName = "CARGENFTKOD"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn12.FieldName = "CARGENFTACIKLAMA"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Kayıt Önceliği"
        Me.GridColumn13.FieldName = "CARGENFTKAYONC"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 3
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Özel Fiş"
        Me.GridColumn14.ColumnEdit = Me.carchk
        Me.GridColumn14.FieldName = "CARGENFTOZELFIS"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        '
        'carchk
        '
        Me.carchk.AutoHeight = False
        Me.carchk.Name = "carchk"
        Me.carchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Karşı Fiş"
        Me.GridColumn15.ColumnEdit = Me.carchk
        Me.GridColumn15.FieldName = "CARGENFTKARSI"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 5
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Muhasebe Fiş"
        Me.GridColumn16.ColumnEdit = Me.carchk
        Me.GridColumn16.FieldName = "CARGENFTMUH"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 6
        '
        'tabFatura
        '
        Me.tabFatura.Controls.Add(Me.GridControl3)
        Me.tabFatura.Name = "tabFatura"
        Me.tabFatura.Size = New System.Drawing.Size(1136, 482)
        Me.tabFatura.Text = "03-Fatura"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.fatchk, Me.secfatislemtipi})
        Me.GridControl3.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsCustomization.AllowColumnMoving = False
        Me.GridView3.OptionsCustomization.AllowColumnResizing = False
        Me.GridView3.OptionsCustomization.AllowFilter = False
        Me.GridView3.OptionsCustomization.AllowGroup = False
        Me.GridView3.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView3.OptionsCustomization.AllowSort = False
        Me.GridView3.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "No"
        Me.GridColumn17.FieldName = "FATGENFTNO"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Fiş Tip Kodu"
        Me.GridColumn18.FieldName = "FATGENFTKOD"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 1
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn19.FieldName = "FATGENFTACIKLAMA"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 2
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Kayıt Önceliği"
        Me.GridColumn20.FieldName = "FATGENFTKAYONC"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "İade İşlem"
        Me.GridColumn21.ColumnEdit = Me.fatchk
        Me.GridColumn21.FieldName = "FATGENFTIADE"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 4
        '
        'fatchk
        '
        Me.fatchk.AutoHeight = False
        Me.fatchk.Name = "fatchk"
        Me.fatchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "İşlem Tipi"
        Me.GridColumn22.ColumnEdit = Me.secfatislemtipi
        Me.GridColumn22.FieldName = "FATGENFTTIP"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 5
        '
        'secfatislemtipi
        '
        Me.secfatislemtipi.AutoHeight = False
        Me.secfatislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secfatislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.secfatislemtipi.Name = "secfatislemtipi"
        Me.secfatislemtipi.NullText = ""
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Stok Fişi"
        Me.GridColumn23.ColumnEdit = Me.fatchk
        Me.GridColumn23.FieldName = "FATGENFTSTK"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 6
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Cari Fişi"
        Me.GridColumn24.ColumnEdit = Me.fatchk
        Me.GridColumn24.FieldName = "FATGENFTCAR"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 7
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Muhasebe Fişi"
        Me.GridColumn25.ColumnEdit = Me.fatchk
        Me.GridColumn25.FieldName = "FATGENFTMUH"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 8
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Kasa Fişi"
        Me.GridColumn26.ColumnEdit = Me.fatchk
        Me.GridColumn26.FieldName = "FATGENFTKAS"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 9
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Banka Fişi"
        Me.GridColumn27.ColumnEdit = Me.fatchk
        Me.GridColumn27.FieldName = "FATGENFTBAN"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 10
        '
        'tabMuhasebe
        '
        Me.tabMuhasebe.Controls.Add(Me.GridControl4)
        Me.tabMuhasebe.Name = "tabMuhasebe"
        Me.tabMuhasebe.Size = New System.Drawing.Size(1136, 482)
        Me.tabMuhasebe.Text = "04-Muhasebe"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.MenuManager = Me.BarManager1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.muhchk, Me.secmuhfistipi, Me.sectfrsfis})
        Me.GridControl4.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl4.TabIndex = 1
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsCustomization.AllowColumnMoving = False
        Me.GridView4.OptionsCustomization.AllowColumnResizing = False
        Me.GridView4.OptionsCustomization.AllowFilter = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView4.OptionsCustomization.AllowSort = False
        Me.GridView4.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "No"
        Me.GridColumn28.FieldName = "MUHGENFTNO"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 0
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Fiş Tip Kodu"
        Me.GridColumn29.FieldName = "MUHGENFTKOD"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 1
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn30.FieldName = "MUHGENFTACIKLAMA"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 2
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Kayıt Önceliği"
        Me.GridColumn31.FieldName = "MUHGENFTKAYONC"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 3
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Özel Fiş"
        Me.GridColumn32.ColumnEdit = Me.muhchk
        Me.GridColumn32.FieldName = "MUHGENFTOZELFIS"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 4
        '
        'muhchk
        '
        Me.muhchk.AutoHeight = False
        Me.muhchk.Name = "muhchk"
        Me.muhchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Fiş Tipi"
        Me.GridColumn33.ColumnEdit = Me.secmuhfistipi
        Me.GridColumn33.FieldName = "MUHGENFTTIP"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 5
        '
        'secmuhfistipi
        '
        Me.secmuhfistipi.AutoHeight = False
        Me.secmuhfistipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secmuhfistipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Fiş Tipi")})
        Me.secmuhfistipi.Name = "secmuhfistipi"
        Me.secmuhfistipi.NullText = ""
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "TFRS Fiş"
        Me.GridColumn34.ColumnEdit = Me.sectfrsfis
        Me.GridColumn34.FieldName = "MUHGENFTFRSFIS"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 6
        '
        'sectfrsfis
        '
        Me.sectfrsfis.AutoHeight = False
        Me.sectfrsfis.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.sectfrsfis.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "TFRS ")})
        Me.sectfrsfis.Name = "sectfrsfis"
        Me.sectfrsfis.NullText = ""
        '
        'tabCekSenet
        '
        Me.tabCekSenet.Controls.Add(Me.GridControl5)
        Me.tabCekSenet.Name = "tabCekSenet"
        Me.tabCekSenet.Size = New System.Drawing.Size(1136, 482)
        Me.tabCekSenet.Text = "05-Çek / Senet"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.MenuManager = Me.BarManager1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.csnchk, Me.seccsnislemtipi, Me.seccsncstip, Me.seccsnmftip})
        Me.GridControl5.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl5.TabIndex = 1
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsCustomization.AllowColumnMoving = False
        Me.GridView5.OptionsCustomization.AllowColumnResizing = False
        Me.GridView5.OptionsCustomization.AllowFilter = False
        Me.GridView5.OptionsCustomization.AllowGroup = False
        Me.GridView5.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView5.OptionsCustomization.AllowSort = False
        Me.GridView5.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowIndicator = False
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "No"
        Me.GridColumn35.FieldName = "CSNGENFTNO"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Fiş Tip Kodu"
        Me.GridColumn36.FieldName = "CSNGENFTKOD"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 1
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn37.FieldName = "CSNGENFTACIKLAMA"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Kayıt Önceliği"
        Me.GridColumn38.FieldName = "CSNGENFTKAYONC"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 3
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "İşlem Tipi"
        Me.GridColumn39.ColumnEdit = Me.seccsnislemtipi
        Me.GridColumn39.FieldName = "CSNGENFTGCTIP"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 4
        '
        'seccsnislemtipi
        '
        Me.seccsnislemtipi.AutoHeight = False
        Me.seccsnislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seccsnislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.seccsnislemtipi.Name = "seccsnislemtipi"
        Me.seccsnislemtipi.NullText = ""
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Çek/Senet"
        Me.GridColumn40.ColumnEdit = Me.seccsncstip
        Me.GridColumn40.FieldName = "CSNGENFTCSTIP"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 5
        '
        'seccsncstip
        '
        Me.seccsncstip.AutoHeight = False
        Me.seccsncstip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seccsncstip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Çek/Senet")})
        Me.seccsncstip.Name = "seccsncstip"
        Me.seccsncstip.NullText = ""
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Müşteri/Firma"
        Me.GridColumn41.ColumnEdit = Me.seccsnmftip
        Me.GridColumn41.FieldName = "CSNGENFTFMTIP"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 6
        '
        'seccsnmftip
        '
        Me.seccsnmftip.AutoHeight = False
        Me.seccsnmftip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seccsnmftip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Müşteri/Firma")})
        Me.seccsnmftip.Name = "seccsnmftip"
        Me.seccsnmftip.NullText = ""
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Cari Fiş"
        Me.GridColumn42.ColumnEdit = Me.csnchk
        Me.GridColumn42.FieldName = "CSNGENFTCAR"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 7
        '
        'csnchk
        '
        Me.csnchk.AutoHeight = False
        Me.csnchk.Name = "csnchk"
        Me.csnchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Muhasebe Fiş"
        Me.GridColumn43.ColumnEdit = Me.csnchk
        Me.GridColumn43.FieldName = "CSNGENFTMUH"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 8
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Kasa Fiş"
        Me.GridColumn44.ColumnEdit = Me.csnchk
        Me.GridColumn44.FieldName = "CSNGENFTKAS"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 9
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Banka Fiş"
        Me.GridColumn45.ColumnEdit = Me.csnchk
        Me.GridColumn45.FieldName = "CSNGENFTBAN"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 10
        '
        'tabIrsaliye
        '
        Me.tabIrsaliye.Controls.Add(Me.GridControl6)
        Me.tabIrsaliye.Name = "tabIrsaliye"
        Me.tabIrsaliye.Size = New System.Drawing.Size(1136, 482)
        Me.tabIrsaliye.Text = "06-İrsaliye"
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 0)
        Me.GridControl6.MainView = Me.GridView6
        Me.GridControl6.MenuManager = Me.BarManager1
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.irschk, Me.secirsislemtipi})
        Me.GridControl6.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl6.TabIndex = 1
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView6.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52})
        Me.GridView6.GridControl = Me.GridControl6
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsCustomization.AllowColumnMoving = False
        Me.GridView6.OptionsCustomization.AllowColumnResizing = False
        Me.GridView6.OptionsCustomization.AllowFilter = False
        Me.GridView6.OptionsCustomization.AllowGroup = False
        Me.GridView6.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView6.OptionsCustomization.AllowSort = False
        Me.GridView6.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView6.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.OptionsView.ShowIndicator = False
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "No"
        Me.GridColumn46.FieldName = "IRSGENFTNO"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 0
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Fiş Tip Kodu"
        Me.GridColumn47.FieldName = "IRSGENFTKOD"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 1
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn48.FieldName = "IRSGENFTACIKLAMA"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 2
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Kayıt Önceliği"
        Me.GridColumn49.FieldName = "IRSGENFTKAYONC"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 3
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "İade İşlem"
        Me.GridColumn50.ColumnEdit = Me.irschk
        Me.GridColumn50.FieldName = "IRSGENFTIADE"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 4
        '
        'irschk
        '
        Me.irschk.AutoHeight = False
        Me.irschk.Name = "irschk"
        Me.irschk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "İşlem Tipi"
        Me.GridColumn51.ColumnEdit = Me.secirsislemtipi
        Me.GridColumn51.FieldName = "IRSGENFTTIP"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 5
        '
        'secirsislemtipi
        '
        Me.secirsislemtipi.AutoHeight = False
        Me.secirsislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secirsislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.secirsislemtipi.Name = "secirsislemtipi"
        Me.secirsislemtipi.NullText = ""
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Stok Fiş"
        Me.GridColumn52.ColumnEdit = Me.irschk
        Me.GridColumn52.FieldName = "IRSGENFTSTK"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 6
        '
        'tabUretim
        '
        Me.tabUretim.Controls.Add(Me.GridControl7)
        Me.tabUretim.Name = "tabUretim"
        Me.tabUretim.Size = New System.Drawing.Size(1136, 482)
        Me.tabUretim.Text = "07-Üretim"
        '
        'GridControl7
        '
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(0, 0)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.MenuManager = Me.BarManager1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.urtchk, Me.securtislemtipi})
        Me.GridControl7.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl7.TabIndex = 1
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView7.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView7.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn59, Me.GridColumn60})
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsCustomization.AllowColumnMoving = False
        Me.GridView7.OptionsCustomization.AllowColumnResizing = False
        Me.GridView7.OptionsCustomization.AllowFilter = False
        Me.GridView7.OptionsCustomization.AllowGroup = False
        Me.GridView7.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView7.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView7.OptionsCustomization.AllowSort = False
        Me.GridView7.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView7.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView7.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.OptionsView.ShowIndicator = False
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "No"
        Me.GridColumn53.FieldName = "URTGENFTNO"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 0
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Fiş Tip Kodu"
        Me.GridColumn54.FieldName = "URTGENFTKOD"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 1
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn55.FieldName = "URTGENFTACIKLAMA"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 2
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Kayıt Önceliği"
        Me.GridColumn56.FieldName = "URTGENFTKAYONC"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 3
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "İşlem Tipi"
        Me.GridColumn57.ColumnEdit = Me.securtislemtipi
        Me.GridColumn57.FieldName = "URTGENFTTIP"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 4
        '
        'securtislemtipi
        '
        Me.securtislemtipi.AutoHeight = False
        Me.securtislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.securtislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.securtislemtipi.Name = "securtislemtipi"
        Me.securtislemtipi.NullText = ""
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Stok Fiş"
        Me.GridColumn58.ColumnEdit = Me.urtchk
        Me.GridColumn58.FieldName = "URTGENFTSTK"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 5
        '
        'urtchk
        '
        Me.urtchk.AutoHeight = False
        Me.urtchk.Name = "urtchk"
        Me.urtchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Stok Rezerv"
        Me.GridColumn59.ColumnEdit = Me.urtchk
        Me.GridColumn59.FieldName = "URTGENFTSTKREZ"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 6
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "Muhasebe Fiş"
        Me.GridColumn60.ColumnEdit = Me.urtchk
        Me.GridColumn60.FieldName = "URTGENFTMUH"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 7
        '
        'tabSiparis
        '
        Me.tabSiparis.Controls.Add(Me.GridControl9)
        Me.tabSiparis.Name = "tabSiparis"
        Me.tabSiparis.Size = New System.Drawing.Size(1136, 482)
        Me.tabSiparis.Text = "17-Sipariş"
        '
        'GridControl9
        '
        Me.GridControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl9.Location = New System.Drawing.Point(0, 0)
        Me.GridControl9.MainView = Me.GridView9
        Me.GridControl9.MenuManager = Me.BarManager1
        Me.GridControl9.Name = "GridControl9"
        Me.GridControl9.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secsipfisturu, Me.secsipislemtipi})
        Me.GridControl9.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl9.TabIndex = 1
        Me.GridControl9.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9})
        '
        'GridView9
        '
        Me.GridView9.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView9.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView9.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView9.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn61, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.GridColumn65, Me.GridColumn66})
        Me.GridView9.GridControl = Me.GridControl9
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsCustomization.AllowColumnMoving = False
        Me.GridView9.OptionsCustomization.AllowColumnResizing = False
        Me.GridView9.OptionsCustomization.AllowFilter = False
        Me.GridView9.OptionsCustomization.AllowGroup = False
        Me.GridView9.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView9.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView9.OptionsCustomization.AllowSort = False
        Me.GridView9.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView9.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView9.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.OptionsView.ShowIndicator = False
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "No"
        Me.GridColumn61.FieldName = "SIPGENFTNO"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 0
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "Fiş Tip Kodu"
        Me.GridColumn62.FieldName = "SIPGENFTKOD"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 1
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn63.FieldName = "SIPGENFTACIKLAMA"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 2
        '
        'GridColumn64
        '
        Me.GridColumn64.Caption = "Kayıt Önceliği"
        Me.GridColumn64.FieldName = "SIPGENFTKAYONC"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 3
        '
        'GridColumn65
        '
        Me.GridColumn65.Caption = "Fiş Türü"
        Me.GridColumn65.ColumnEdit = Me.secsipfisturu
        Me.GridColumn65.FieldName = "SIPGENFTTIP"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 4
        '
        'secsipfisturu
        '
        Me.secsipfisturu.AutoHeight = False
        Me.secsipfisturu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secsipfisturu.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Fiş Türü")})
        Me.secsipfisturu.Name = "secsipfisturu"
        Me.secsipfisturu.NullText = ""
        '
        'GridColumn66
        '
        Me.GridColumn66.Caption = "İşlem Tipi"
        Me.GridColumn66.ColumnEdit = Me.secsipislemtipi
        Me.GridColumn66.FieldName = "SIPGENFTACKAPA"
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 5
        '
        'secsipislemtipi
        '
        Me.secsipislemtipi.AutoHeight = False
        Me.secsipislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secsipislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.secsipislemtipi.Name = "secsipislemtipi"
        Me.secsipislemtipi.NullText = ""
        '
        'tabKasa
        '
        Me.tabKasa.Controls.Add(Me.GridControl10)
        Me.tabKasa.Name = "tabKasa"
        Me.tabKasa.Size = New System.Drawing.Size(1136, 482)
        Me.tabKasa.Text = "38-Kasa"
        '
        'GridControl10
        '
        Me.GridControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl10.Location = New System.Drawing.Point(0, 0)
        Me.GridControl10.MainView = Me.GridView10
        Me.GridControl10.MenuManager = Me.BarManager1
        Me.GridControl10.Name = "GridControl10"
        Me.GridControl10.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.kaschk, Me.seckasislemtipi})
        Me.GridControl10.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl10.TabIndex = 1
        Me.GridControl10.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView10})
        '
        'GridView10
        '
        Me.GridView10.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView10.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView10.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView10.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74, Me.GridColumn75, Me.GridColumn76})
        Me.GridView10.GridControl = Me.GridControl10
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsCustomization.AllowColumnMoving = False
        Me.GridView10.OptionsCustomization.AllowColumnResizing = False
        Me.GridView10.OptionsCustomization.AllowFilter = False
        Me.GridView10.OptionsCustomization.AllowGroup = False
        Me.GridView10.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView10.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView10.OptionsCustomization.AllowSort = False
        Me.GridView10.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView10.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView10.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView10.OptionsView.ShowGroupPanel = False
        Me.GridView10.OptionsView.ShowIndicator = False
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "No"
        Me.GridColumn67.FieldName = "KASGENFTNO"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 0
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "Fiş Tip Kodu"
        Me.GridColumn68.FieldName = "KASGENFTKOD"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 1
        '
        'GridColumn69
        '
        Me.GridColumn69.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn69.FieldName = "KASGENFTACIKLAMA"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 2
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "Kayıt Önceliği"
        Me.GridColumn70.FieldName = "KASGENFTKAYONC"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 3
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Özel Fiş"
        Me.GridColumn71.ColumnEdit = Me.kaschk
        Me.GridColumn71.FieldName = "KASGENFTOZELFIS"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 4
        '
        'kaschk
        '
        Me.kaschk.AutoHeight = False
        Me.kaschk.Name = "kaschk"
        Me.kaschk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "Karşı Fiş"
        Me.GridColumn72.ColumnEdit = Me.kaschk
        Me.GridColumn72.FieldName = "KASGENFTKARSI"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 5
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "Cari Fişi"
        Me.GridColumn73.ColumnEdit = Me.kaschk
        Me.GridColumn73.FieldName = "KASGENFTCAR"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 6
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "Muhasebe Fişi"
        Me.GridColumn74.ColumnEdit = Me.kaschk
        Me.GridColumn74.FieldName = "KASGENFTMUH"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 7
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "İşlem Tipi"
        Me.GridColumn75.ColumnEdit = Me.seckasislemtipi
        Me.GridColumn75.FieldName = "KASGENFTTIP"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 8
        '
        'seckasislemtipi
        '
        Me.seckasislemtipi.AutoHeight = False
        Me.seckasislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.seckasislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.seckasislemtipi.Name = "seckasislemtipi"
        Me.seckasislemtipi.NullText = ""
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "Makbuz"
        Me.GridColumn76.ColumnEdit = Me.kaschk
        Me.GridColumn76.FieldName = "KASGENFTMAKBUZ"
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.Visible = True
        Me.GridColumn76.VisibleIndex = 9
        '
        'tabBanka
        '
        Me.tabBanka.Controls.Add(Me.GridControl11)
        Me.tabBanka.Name = "tabBanka"
        Me.tabBanka.Size = New System.Drawing.Size(1136, 482)
        Me.tabBanka.Text = "39-Banka"
        '
        'GridControl11
        '
        Me.GridControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl11.Location = New System.Drawing.Point(0, 0)
        Me.GridControl11.MainView = Me.GridView11
        Me.GridControl11.MenuManager = Me.BarManager1
        Me.GridControl11.Name = "GridControl11"
        Me.GridControl11.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.banchk, Me.secbanislemtipi})
        Me.GridControl11.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl11.TabIndex = 1
        Me.GridControl11.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView11})
        '
        'GridView11
        '
        Me.GridView11.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView11.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView11.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView11.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn77, Me.GridColumn78, Me.GridColumn79, Me.GridColumn80, Me.GridColumn81, Me.GridColumn82, Me.GridColumn83, Me.GridColumn84, Me.GridColumn85, Me.GridColumn86})
        Me.GridView11.GridControl = Me.GridControl11
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsCustomization.AllowColumnMoving = False
        Me.GridView11.OptionsCustomization.AllowColumnResizing = False
        Me.GridView11.OptionsCustomization.AllowFilter = False
        Me.GridView11.OptionsCustomization.AllowGroup = False
        Me.GridView11.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView11.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView11.OptionsCustomization.AllowSort = False
        Me.GridView11.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView11.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView11.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView11.OptionsView.ShowGroupPanel = False
        Me.GridView11.OptionsView.ShowIndicator = False
        '
        'GridColumn77
        '
        Me.GridColumn77.Caption = "No"
        Me.GridColumn77.FieldName = "BANGENFTNO"
        Me.GridColumn77.Name = "GridColumn77"
        Me.GridColumn77.Visible = True
        Me.GridColumn77.VisibleIndex = 0
        '
        'GridColumn78
        '
        Me.GridColumn78.Caption = "Fiş Tip Kodu"
        Me.GridColumn78.FieldName = "BANGENFTKOD"
        Me.GridColumn78.Name = "GridColumn78"
        Me.GridColumn78.Visible = True
        Me.GridColumn78.VisibleIndex = 1
        '
        'GridColumn79
        '
        Me.GridColumn79.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn79.FieldName = "BANGENFTACIKLAMA"
        Me.GridColumn79.Name = "GridColumn79"
        Me.GridColumn79.Visible = True
        Me.GridColumn79.VisibleIndex = 2
        '
        'GridColumn80
        '
        Me.GridColumn80.Caption = "Kayıt Önceliği"
        Me.GridColumn80.FieldName = "BANGENFTKAYONC"
        Me.GridColumn80.Name = "GridColumn80"
        Me.GridColumn80.Visible = True
        Me.GridColumn80.VisibleIndex = 3
        '
        'GridColumn81
        '
        Me.GridColumn81.Caption = "Özel Fiş"
        Me.GridColumn81.ColumnEdit = Me.banchk
        Me.GridColumn81.FieldName = "BANGENFTOZELFIS"
        Me.GridColumn81.Name = "GridColumn81"
        Me.GridColumn81.Visible = True
        Me.GridColumn81.VisibleIndex = 4
        '
        'banchk
        '
        Me.banchk.AutoHeight = False
        Me.banchk.Name = "banchk"
        Me.banchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn82
        '
        Me.GridColumn82.Caption = "Karşı Fiş"
        Me.GridColumn82.ColumnEdit = Me.banchk
        Me.GridColumn82.FieldName = "BANGENFTKARSI"
        Me.GridColumn82.Name = "GridColumn82"
        Me.GridColumn82.Visible = True
        Me.GridColumn82.VisibleIndex = 5
        '
        'GridColumn83
        '
        Me.GridColumn83.Caption = "Cari Fişi"
        Me.GridColumn83.ColumnEdit = Me.banchk
        Me.GridColumn83.FieldName = "BANGENFTCAR"
        Me.GridColumn83.Name = "GridColumn83"
        Me.GridColumn83.Visible = True
        Me.GridColumn83.VisibleIndex = 6
        '
        'GridColumn84
        '
        Me.GridColumn84.Caption = "Muhasebe Fişi"
        Me.GridColumn84.ColumnEdit = Me.banchk
        Me.GridColumn84.FieldName = "BANGENFTMUH"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 7
        '
        'GridColumn85
        '
        Me.GridColumn85.Caption = "Kasa Fişi"
        Me.GridColumn85.ColumnEdit = Me.banchk
        Me.GridColumn85.FieldName = "BANGENFTKAS"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.Visible = True
        Me.GridColumn85.VisibleIndex = 8
        '
        'GridColumn86
        '
        Me.GridColumn86.Caption = "İşlem Tipi"
        Me.GridColumn86.ColumnEdit = Me.secbanislemtipi
        Me.GridColumn86.FieldName = "BANGENFTTIP"
        Me.GridColumn86.Name = "GridColumn86"
        Me.GridColumn86.Visible = True
        Me.GridColumn86.VisibleIndex = 9
        '
        'secbanislemtipi
        '
        Me.secbanislemtipi.AutoHeight = False
        Me.secbanislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secbanislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.secbanislemtipi.Name = "secbanislemtipi"
        Me.secbanislemtipi.NullText = ""
        '
        'tabSatinAlma
        '
        Me.tabSatinAlma.Controls.Add(Me.GridControl13)
        Me.tabSatinAlma.Name = "tabSatinAlma"
        Me.tabSatinAlma.Size = New System.Drawing.Size(1136, 482)
        Me.tabSatinAlma.Text = "43-SatınAlma"
        '
        'GridControl13
        '
        Me.GridControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl13.Location = New System.Drawing.Point(0, 0)
        Me.GridControl13.MainView = Me.GridView13
        Me.GridControl13.MenuManager = Me.BarManager1
        Me.GridControl13.Name = "GridControl13"
        Me.GridControl13.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secsatislemtipi, Me.secsatislemturu})
        Me.GridControl13.Size = New System.Drawing.Size(1136, 482)
        Me.GridControl13.TabIndex = 1
        Me.GridControl13.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView13})
        '
        'GridView13
        '
        Me.GridView13.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Maroon
        Me.GridView13.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView13.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView13.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn87, Me.GridColumn88, Me.GridColumn89, Me.GridColumn90, Me.GridColumn91, Me.GridColumn92})
        Me.GridView13.GridControl = Me.GridControl13
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsCustomization.AllowColumnMoving = False
        Me.GridView13.OptionsCustomization.AllowColumnResizing = False
        Me.GridView13.OptionsCustomization.AllowFilter = False
        Me.GridView13.OptionsCustomization.AllowGroup = False
        Me.GridView13.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView13.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView13.OptionsCustomization.AllowSort = False
        Me.GridView13.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView13.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView13.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView13.OptionsView.ShowGroupPanel = False
        Me.GridView13.OptionsView.ShowIndicator = False
        '
        'GridColumn87
        '
        Me.GridColumn87.Caption = "No"
        Me.GridColumn87.FieldName = "SATGENFTNO"
        Me.GridColumn87.Name = "GridColumn87"
        Me.GridColumn87.Visible = True
        Me.GridColumn87.VisibleIndex = 0
        '
        'GridColumn88
        '
        Me.GridColumn88.Caption = "Fiş Tip Kodu"
        Me.GridColumn88.FieldName = "SATGENFTKOD"
        Me.GridColumn88.Name = "GridColumn88"
        Me.GridColumn88.Visible = True
        Me.GridColumn88.VisibleIndex = 1
        '
        'GridColumn89
        '
        Me.GridColumn89.Caption = "Fiş Tip Açıklaması"
        Me.GridColumn89.FieldName = "SATGENFTACIKLAMA"
        Me.GridColumn89.Name = "GridColumn89"
        Me.GridColumn89.Visible = True
        Me.GridColumn89.VisibleIndex = 2
        '
        'GridColumn90
        '
        Me.GridColumn90.Caption = "Kayıt Önceliği"
        Me.GridColumn90.FieldName = "SATGENFTKAYONC"
        Me.GridColumn90.Name = "GridColumn90"
        Me.GridColumn90.Visible = True
        Me.GridColumn90.VisibleIndex = 3
        '
        'GridColumn91
        '
        Me.GridColumn91.Caption = "İşlem Tipi"
        Me.GridColumn91.ColumnEdit = Me.secsatislemtipi
        Me.GridColumn91.FieldName = "SATGENFTTIP"
        Me.GridColumn91.Name = "GridColumn91"
        Me.GridColumn91.Visible = True
        Me.GridColumn91.VisibleIndex = 4
        '
        'secsatislemtipi
        '
        Me.secsatislemtipi.AutoHeight = False
        Me.secsatislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secsatislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        Me.secsatislemtipi.Name = "secsatislemtipi"
        Me.secsatislemtipi.NullText = ""
        '
        'GridColumn92
        '
        Me.GridColumn92.Caption = "İşlem Türü"
        Me.GridColumn92.ColumnEdit = Me.secsatislemturu
        Me.GridColumn92.FieldName = "SATGENFTTUR"
        Me.GridColumn92.Name = "GridColumn92"
        Me.GridColumn92.Visible = True
        Me.GridColumn92.VisibleIndex = 5
        '
        'secsatislemturu
        '
        Me.secsatislemturu.AutoHeight = False
        Me.secsatislemturu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secsatislemturu.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Türü")})
        Me.secsatislemturu.Name = "secsatislemturu"
        Me.secsatislemturu.NullText = ""
        '
        'FrmTanimGenelFisTip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1225, 508)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmTanimGenelFisTip.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTanimGenelFisTip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fiş Tip Tanımları"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabStk.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stkchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secstkislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCari.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.carchk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFatura.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fatchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secfatislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMuhasebe.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.muhchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secmuhfistipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sectfrsfis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCekSenet.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seccsnislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seccsncstip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seccsnmftip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.csnchk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabIrsaliye.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.irschk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secirsislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUretim.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.securtislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.urtchk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSiparis.ResumeLayout(False)
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secsipfisturu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secsipislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabKasa.ResumeLayout(False)
        CType(Me.GridControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kaschk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckasislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBanka.ResumeLayout(False)
        CType(Me.GridControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.banchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secbanislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSatinAlma.ResumeLayout(False)
        CType(Me.GridControl13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secsatislemtipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secsatislemturu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
