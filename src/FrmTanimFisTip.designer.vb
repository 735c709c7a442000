Partial Class FrmTanimFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmTanimFisTip))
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
        XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        tabSatinAlma = New DevExpress.XtraTab.XtraTabPage()
        GridControl13 = New DevExpress.XtraGrid.GridControl()
        GridView13 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn150 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn87 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn88 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn89 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn91 = New DevExpress.XtraGrid.Columns.GridColumn()
        secsatislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn92 = New DevExpress.XtraGrid.Columns.GridColumn()
        secsatislemturu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn90 = New DevExpress.XtraGrid.Columns.GridColumn()
        satchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn151 = New DevExpress.XtraGrid.Columns.GridColumn()
        satbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn152 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn153 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn154 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn155 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn156 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn157 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn158 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn159 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn160 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn161 = New DevExpress.XtraGrid.Columns.GridColumn()
        BarManager1 = New DevExpress.XtraBars.BarManager(components)
        Bar1 = New DevExpress.XtraBars.Bar()
        BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        tabStk = New DevExpress.XtraTab.XtraTabPage()
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        secstkislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        stkchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        stkbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn93 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn94 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn95 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn96 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabCari = New DevExpress.XtraTab.XtraTabPage()
        GridControl2 = New DevExpress.XtraGrid.GridControl()
        GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        carchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        carbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn98 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn97 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn99 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabFatura = New DevExpress.XtraTab.XtraTabPage()
        GridControl3 = New DevExpress.XtraGrid.GridControl()
        GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn100 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn110 = New DevExpress.XtraGrid.Columns.GridColumn()
        secfatislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        fatchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn162 = New DevExpress.XtraGrid.Columns.GridColumn()
        fatbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn101 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn102 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn103 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn104 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn105 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn106 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn107 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn108 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn109 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabMuhasebe = New DevExpress.XtraTab.XtraTabPage()
        GridControl4 = New DevExpress.XtraGrid.GridControl()
        GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn111 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        muhchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        muhbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabCekSenet = New DevExpress.XtraTab.XtraTabPage()
        GridControl5 = New DevExpress.XtraGrid.GridControl()
        GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn112 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        csnchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        csnbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn113 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn114 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn115 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn116 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabIrsaliye = New DevExpress.XtraTab.XtraTabPage()
        GridControl6 = New DevExpress.XtraGrid.GridControl()
        GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn117 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn118 = New DevExpress.XtraGrid.Columns.GridColumn()
        secirsislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        irschk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        irsbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn119 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn120 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn121 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn122 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn123 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn124 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn125 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn126 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn127 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabUretim = New DevExpress.XtraTab.XtraTabPage()
        GridControl7 = New DevExpress.XtraGrid.GridControl()
        GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn128 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        securtislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        urtchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        urtbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn129 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn130 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn131 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn132 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabSiparis = New DevExpress.XtraTab.XtraTabPage()
        GridControl9 = New DevExpress.XtraGrid.GridControl()
        GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn133 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn()
        secsipfisturu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn()
        secsipislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn()
        sipchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn134 = New DevExpress.XtraGrid.Columns.GridColumn()
        sipbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn135 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn136 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn137 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn138 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn139 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn140 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn141 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn142 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn143 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn144 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn145 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn146 = New DevExpress.XtraGrid.Columns.GridColumn()
        tabKasa = New DevExpress.XtraTab.XtraTabPage()
        GridControl10 = New DevExpress.XtraGrid.GridControl()
        GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn147 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        kaschk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        kasbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn()
        seckasislemtipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        tabBanka = New DevExpress.XtraTab.XtraTabPage()
        GridControl11 = New DevExpress.XtraGrid.GridControl()
        GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn148 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn79 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn80 = New DevExpress.XtraGrid.Columns.GridColumn()
        banchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn()
        bnkbttn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        GridColumn82 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn86 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn83 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn84 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn85 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn149 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        XtraTabControl1.SuspendLayout()
        tabSatinAlma.SuspendLayout()
        CType(GridControl13, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView13, ComponentModel.ISupportInitialize).BeginInit()
        CType(secsatislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        CType(secsatislemturu, ComponentModel.ISupportInitialize).BeginInit()
        CType(satchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(satbttn, ComponentModel.ISupportInitialize).BeginInit()
        CType(BarManager1, ComponentModel.ISupportInitialize).BeginInit()
        tabStk.SuspendLayout()
        CType(GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(secstkislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        CType(stkchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(stkbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabCari.SuspendLayout()
        CType(GridControl2, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView2, ComponentModel.ISupportInitialize).BeginInit()
        CType(carchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(carbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabFatura.SuspendLayout()
        CType(GridControl3, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView3, ComponentModel.ISupportInitialize).BeginInit()
        CType(secfatislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        CType(fatchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(fatbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabMuhasebe.SuspendLayout()
        CType(GridControl4, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView4, ComponentModel.ISupportInitialize).BeginInit()
        CType(muhchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(muhbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabCekSenet.SuspendLayout()
        CType(GridControl5, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView5, ComponentModel.ISupportInitialize).BeginInit()
        CType(csnchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(csnbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabIrsaliye.SuspendLayout()
        CType(GridControl6, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView6, ComponentModel.ISupportInitialize).BeginInit()
        CType(secirsislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        CType(irschk, ComponentModel.ISupportInitialize).BeginInit()
        CType(irsbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabUretim.SuspendLayout()
        CType(GridControl7, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView7, ComponentModel.ISupportInitialize).BeginInit()
        CType(securtislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        CType(urtchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(urtbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabSiparis.SuspendLayout()
        CType(GridControl9, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView9, ComponentModel.ISupportInitialize).BeginInit()
        CType(secsipfisturu, ComponentModel.ISupportInitialize).BeginInit()
        CType(secsipislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        CType(sipchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(sipbttn, ComponentModel.ISupportInitialize).BeginInit()
        tabKasa.SuspendLayout()
        CType(GridControl10, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView10, ComponentModel.ISupportInitialize).BeginInit()
        CType(kaschk, ComponentModel.ISupportInitialize).BeginInit()
        CType(kasbttn, ComponentModel.ISupportInitialize).BeginInit()
        CType(seckasislemtipi, ComponentModel.ISupportInitialize).BeginInit()
        tabBanka.SuspendLayout()
        CType(GridControl11, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView11, ComponentModel.ISupportInitialize).BeginInit()
        CType(banchk, ComponentModel.ISupportInitialize).BeginInit()
        CType(bnkbttn, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' XtraTabControl1
        ' 
        XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        XtraTabControl1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        XtraTabControl1.Dock = DockStyle.Fill
        XtraTabControl1.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        XtraTabControl1.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        XtraTabControl1.Location = New Point(0, 24)
        XtraTabControl1.Name = "XtraTabControl1"
        XtraTabControl1.SelectedTabPage = tabSatinAlma
        XtraTabControl1.Size = New Size(1371, 662)
        XtraTabControl1.TabIndex = 0
        XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tabStk, tabCari, tabFatura, tabMuhasebe, tabCekSenet, tabIrsaliye, tabUretim, tabSiparis, tabKasa, tabBanka, tabSatinAlma})
        ' 
        ' tabSatinAlma
        ' 
        tabSatinAlma.Controls.Add(GridControl13)
        tabSatinAlma.Name = "tabSatinAlma"
        tabSatinAlma.Size = New Size(1282, 660)
        tabSatinAlma.Text = "43-SatınAlma"
        ' 
        ' GridControl13
        ' 
        GridControl13.Dock = DockStyle.Fill
        GridControl13.Location = New Point(0, 0)
        GridControl13.MainView = GridView13
        GridControl13.MenuManager = BarManager1
        GridControl13.Name = "GridControl13"
        GridControl13.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {secsatislemtipi, secsatislemturu, satchk, satbttn})
        GridControl13.Size = New Size(1282, 660)
        GridControl13.TabIndex = 1
        GridControl13.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView13})
        ' 
        ' GridView13
        ' 
        GridView13.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView13.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView13.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView13.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn150, GridColumn87, GridColumn88, GridColumn89, GridColumn91, GridColumn92, GridColumn90, GridColumn151, GridColumn152, GridColumn153, GridColumn154, GridColumn155, GridColumn156, GridColumn157, GridColumn158, GridColumn159, GridColumn160, GridColumn161})
        GridView13.GridControl = GridControl13
        GridView13.Name = "GridView13"
        GridView13.OptionsCustomization.AllowColumnMoving = False
        GridView13.OptionsCustomization.AllowColumnResizing = False
        GridView13.OptionsCustomization.AllowFilter = False
        GridView13.OptionsCustomization.AllowGroup = False
        GridView13.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView13.OptionsCustomization.AllowQuickHideColumns = False
        GridView13.OptionsCustomization.AllowSort = False
        GridView13.OptionsLayout.Columns.AddNewColumns = False
        GridView13.OptionsNavigation.EnterMoveNextColumn = True
        GridView13.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView13.OptionsView.ShowGroupPanel = False
        GridView13.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn150
        ' 
        GridColumn150.Caption = "modul"
        GridColumn150.FieldName = "SATFTMODUL"
        GridColumn150.Name = "GridColumn150"
        ' 
        ' GridColumn87
        ' 
        GridColumn87.Caption = "No"
        GridColumn87.FieldName = "SATGENFTNO"
        GridColumn87.Name = "GridColumn87"
        GridColumn87.OptionsColumn.AllowEdit = False
        GridColumn87.OptionsColumn.ReadOnly = True
        GridColumn87.Visible = True
        GridColumn87.VisibleIndex = 0
        ' 
        ' GridColumn88
        ' 
        GridColumn88.Caption = "Fiş Tip Kodu"
        GridColumn88.FieldName = "SATGENFTKOD"
        GridColumn88.Name = "GridColumn88"
        GridColumn88.OptionsColumn.AllowEdit = False
        GridColumn88.OptionsColumn.ReadOnly = True
        GridColumn88.Visible = True
        GridColumn88.VisibleIndex = 1
        ' 
        ' GridColumn89
        ' 
        GridColumn89.Caption = "Fiş Tip Açıklaması"
        GridColumn89.FieldName = "SATGENFTACIKLAMA"
        GridColumn89.Name = "GridColumn89"
        GridColumn89.OptionsColumn.AllowEdit = False
        GridColumn89.OptionsColumn.ReadOnly = True
        GridColumn89.Visible = True
        GridColumn89.VisibleIndex = 2
        ' 
        ' GridColumn91
        ' 
        GridColumn91.Caption = "İşlem Tipi"
        GridColumn91.ColumnEdit = secsatislemtipi
        GridColumn91.FieldName = "SATGENFTTIP"
        GridColumn91.Name = "GridColumn91"
        GridColumn91.OptionsColumn.AllowEdit = False
        GridColumn91.OptionsColumn.ReadOnly = True
        GridColumn91.Visible = True
        GridColumn91.VisibleIndex = 3
        ' 
        ' secsatislemtipi
        ' 
        secsatislemtipi.AutoHeight = False
        secsatislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secsatislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        secsatislemtipi.Name = "secsatislemtipi"
        secsatislemtipi.NullText = ""
        ' 
        ' GridColumn92
        ' 
        GridColumn92.Caption = "İşlem Türü"
        GridColumn92.ColumnEdit = secsatislemturu
        GridColumn92.FieldName = "SATGENFTTUR"
        GridColumn92.Name = "GridColumn92"
        GridColumn92.OptionsColumn.AllowEdit = False
        GridColumn92.OptionsColumn.ReadOnly = True
        GridColumn92.Visible = True
        GridColumn92.VisibleIndex = 4
        ' 
        ' secsatislemturu
        ' 
        secsatislemturu.AutoHeight = False
        secsatislemturu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secsatislemturu.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Türü")})
        secsatislemturu.Name = "secsatislemturu"
        secsatislemturu.NullText = ""
        ' 
        ' GridColumn90
        ' 
        GridColumn90.Caption = "Onay"
        GridColumn90.ColumnEdit = satchk
        GridColumn90.FieldName = "SATFTONAY"
        GridColumn90.Name = "GridColumn90"
        GridColumn90.Visible = True
        GridColumn90.VisibleIndex = 5
        ' 
        ' satchk
        ' 
        satchk.AutoHeight = False
        satchk.Name = "satchk"
        satchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn151
        ' 
        GridColumn151.Caption = "Evrak No"
        GridColumn151.ColumnEdit = satbttn
        GridColumn151.FieldName = "SATFTEVRAKNO"
        GridColumn151.Name = "GridColumn151"
        GridColumn151.Visible = True
        GridColumn151.VisibleIndex = 6
        ' 
        ' satbttn
        ' 
        satbttn.AutoHeight = False
        satbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        satbttn.Name = "satbttn"
        ' 
        ' GridColumn152
        ' 
        GridColumn152.Caption = "Dizayn Dosyası"
        GridColumn152.ColumnEdit = satbttn
        GridColumn152.FieldName = "SATFTDIZDOS"
        GridColumn152.Name = "GridColumn152"
        GridColumn152.Visible = True
        GridColumn152.VisibleIndex = 7
        ' 
        ' GridColumn153
        ' 
        GridColumn153.Caption = "İrsaliye Fiş Tipi"
        GridColumn153.ColumnEdit = satbttn
        GridColumn153.FieldName = "SATFTIRSFTNO"
        GridColumn153.Name = "GridColumn153"
        GridColumn153.Visible = True
        GridColumn153.VisibleIndex = 8
        ' 
        ' GridColumn154
        ' 
        GridColumn154.Caption = "Fatura Fiş Tipi"
        GridColumn154.ColumnEdit = satbttn
        GridColumn154.FieldName = "SATFTFATFTNO"
        GridColumn154.Name = "GridColumn154"
        GridColumn154.Visible = True
        GridColumn154.VisibleIndex = 9
        ' 
        ' GridColumn155
        ' 
        GridColumn155.Caption = "Sipariş Fiş Tipi"
        GridColumn155.ColumnEdit = satbttn
        GridColumn155.FieldName = "SATFTSIPFTNO"
        GridColumn155.Name = "GridColumn155"
        GridColumn155.Visible = True
        GridColumn155.VisibleIndex = 10
        ' 
        ' GridColumn156
        ' 
        GridColumn156.Caption = "KDV Dahil"
        GridColumn156.ColumnEdit = satchk
        GridColumn156.FieldName = "SATFTKDVDAHIL"
        GridColumn156.Name = "GridColumn156"
        GridColumn156.Visible = True
        GridColumn156.VisibleIndex = 11
        ' 
        ' GridColumn157
        ' 
        GridColumn157.Caption = "Fiş Satır Sayısı"
        GridColumn157.FieldName = "SATFTMAXSATIR"
        GridColumn157.Name = "GridColumn157"
        GridColumn157.Visible = True
        GridColumn157.VisibleIndex = 12
        ' 
        ' GridColumn158
        ' 
        GridColumn158.Caption = "ÖTV"
        GridColumn158.ColumnEdit = satchk
        GridColumn158.FieldName = "SATFTOTVFLAG"
        GridColumn158.Name = "GridColumn158"
        GridColumn158.Visible = True
        GridColumn158.VisibleIndex = 13
        ' 
        ' GridColumn159
        ' 
        GridColumn159.Caption = "ÖTV/KDV Blokajı"
        GridColumn159.ColumnEdit = satchk
        GridColumn159.FieldName = "SATFTKDVOTVBLOKAJ"
        GridColumn159.Name = "GridColumn159"
        GridColumn159.Visible = True
        GridColumn159.VisibleIndex = 14
        ' 
        ' GridColumn160
        ' 
        GridColumn160.Caption = "Kapalı Flag"
        GridColumn160.ColumnEdit = satchk
        GridColumn160.FieldName = "SATFTKAPALI"
        GridColumn160.Name = "GridColumn160"
        GridColumn160.Visible = True
        GridColumn160.VisibleIndex = 15
        ' 
        ' GridColumn161
        ' 
        GridColumn161.Caption = "E-Evrak No"
        GridColumn161.FieldName = "SATFTEEVRAKNO"
        GridColumn161.Name = "GridColumn161"
        ' 
        ' BarManager1
        ' 
        BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar1})
        BarManager1.DockControls.Add(barDockControlTop)
        BarManager1.DockControls.Add(barDockControlBottom)
        BarManager1.DockControls.Add(barDockControlLeft)
        BarManager1.DockControls.Add(barDockControlRight)
        BarManager1.Form = Me
        BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {BarButtonItem1, BarButtonItem2})
        BarManager1.MaxItemId = 2
        ' 
        ' Bar1
        ' 
        Bar1.BarName = "Tools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.HideWhenMerging = DevExpress.Utils.DefaultBoolean.[False]
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.AutoPopupMode = DevExpress.XtraBars.BarAutoPopupMode.None
        Bar1.OptionsBar.DrawBorder = False
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.RotateWhenVertical = False
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        ' 
        ' BarButtonItem1
        ' 
        BarButtonItem1.Caption = "Kaydet"
        BarButtonItem1.Id = 0
        BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), Image)
        BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), Image)
        BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F2)
        BarButtonItem1.Name = "BarButtonItem1"
        ' 
        ' BarButtonItem2
        ' 
        BarButtonItem2.Caption = "Kapat"
        BarButtonItem2.Id = 1
        BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), Image)
        BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), Image)
        BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Escape)
        BarButtonItem2.Name = "BarButtonItem2"
        ' 
        ' barDockControlTop
        ' 
        barDockControlTop.CausesValidation = False
        barDockControlTop.Dock = DockStyle.Top
        barDockControlTop.Location = New Point(0, 0)
        barDockControlTop.Manager = BarManager1
        barDockControlTop.Size = New Size(1371, 24)
        ' 
        ' barDockControlBottom
        ' 
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = DockStyle.Bottom
        barDockControlBottom.Location = New Point(0, 686)
        barDockControlBottom.Manager = BarManager1
        barDockControlBottom.Size = New Size(1371, 0)
        ' 
        ' barDockControlLeft
        ' 
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = DockStyle.Left
        barDockControlLeft.Location = New Point(0, 24)
        barDockControlLeft.Manager = BarManager1
        barDockControlLeft.Size = New Size(0, 662)
        ' 
        ' barDockControlRight
        ' 
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = DockStyle.Right
        barDockControlRight.Location = New Point(1371, 24)
        barDockControlRight.Manager = BarManager1
        barDockControlRight.Size = New Size(0, 662)
        ' 
        ' tabStk
        ' 
        tabStk.Controls.Add(GridControl1)
        tabStk.Name = "tabStk"
        tabStk.Size = New Size(1282, 660)
        tabStk.Text = "01-Stok"
        ' 
        ' GridControl1
        ' 
        GridControl1.Dock = DockStyle.Fill
        GridControl1.Location = New Point(0, 0)
        GridControl1.MainView = GridView1
        GridControl1.MenuManager = BarManager1
        GridControl1.Name = "GridControl1"
        GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {secstkislemtipi, stkchk, stkbttn})
        GridControl1.Size = New Size(1282, 660)
        GridControl1.TabIndex = 0
        GridControl1.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[False]
        GridControl1.UseDisabledStatePainter = False
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' 
        ' GridView1
        ' 
        GridView1.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn1, GridColumn2, GridColumn3, GridColumn5, GridColumn4, GridColumn6, GridColumn7, GridColumn8, GridColumn9, GridColumn93, GridColumn94, GridColumn95, GridColumn96})
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsCustomization.AllowColumnMoving = False
        GridView1.OptionsCustomization.AllowColumnResizing = False
        GridView1.OptionsCustomization.AllowFilter = False
        GridView1.OptionsCustomization.AllowGroup = False
        GridView1.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView1.OptionsCustomization.AllowQuickHideColumns = False
        GridView1.OptionsCustomization.AllowSort = False
        GridView1.OptionsNavigation.EnterMoveNextColumn = True
        GridView1.OptionsView.AllowHtmlDrawGroups = False
        GridView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        GridView1.OptionsView.ShowDetailButtons = False
        GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn1
        ' 
        GridColumn1.Caption = "Modül"
        GridColumn1.DisplayFormat.FormatString = "n0"
        GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn1.FieldName = "STKFTMODUL"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.Width = 46
        ' 
        ' GridColumn2
        ' 
        GridColumn2.Caption = "No"
        GridColumn2.FieldName = "STKGENFTNO"
        GridColumn2.Name = "GridColumn2"
        GridColumn2.OptionsColumn.AllowEdit = False
        GridColumn2.OptionsColumn.ReadOnly = True
        GridColumn2.Visible = True
        GridColumn2.VisibleIndex = 0
        ' 
        ' GridColumn3
        ' 
        GridColumn3.Caption = "Fiş Tip Kodu"
        GridColumn3.FieldName = "STKGENFTKOD"
        GridColumn3.Name = "GridColumn3"
        GridColumn3.OptionsColumn.AllowEdit = False
        GridColumn3.OptionsColumn.ReadOnly = True
        GridColumn3.Visible = True
        GridColumn3.VisibleIndex = 1
        GridColumn3.Width = 76
        ' 
        ' GridColumn5
        ' 
        GridColumn5.Caption = "Fiş Tip Açıklaması"
        GridColumn5.FieldName = "STKGENFTACIKLAMA"
        GridColumn5.Name = "GridColumn5"
        GridColumn5.OptionsColumn.AllowEdit = False
        GridColumn5.OptionsColumn.ReadOnly = True
        GridColumn5.Visible = True
        GridColumn5.VisibleIndex = 2
        GridColumn5.Width = 76
        ' 
        ' GridColumn4
        ' 
        GridColumn4.Caption = "İşlem Tipi"
        GridColumn4.ColumnEdit = secstkislemtipi
        GridColumn4.FieldName = "STKGENFTTIP"
        GridColumn4.Name = "GridColumn4"
        GridColumn4.Visible = True
        GridColumn4.VisibleIndex = 3
        ' 
        ' secstkislemtipi
        ' 
        secstkislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secstkislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[True]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        secstkislemtipi.Name = "secstkislemtipi"
        secstkislemtipi.NullText = ""
        ' 
        ' GridColumn6
        ' 
        GridColumn6.Caption = "Onay"
        GridColumn6.ColumnEdit = stkchk
        GridColumn6.FieldName = "STKFTONAY"
        GridColumn6.Name = "GridColumn6"
        GridColumn6.Visible = True
        GridColumn6.VisibleIndex = 4
        GridColumn6.Width = 76
        ' 
        ' stkchk
        ' 
        stkchk.Name = "stkchk"
        stkchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        stkchk.NullText = "0"
        ' 
        ' GridColumn7
        ' 
        GridColumn7.Caption = "Evrak No"
        GridColumn7.ColumnEdit = stkbttn
        GridColumn7.FieldName = "STKFTEVRAKNO"
        GridColumn7.Name = "GridColumn7"
        GridColumn7.Visible = True
        GridColumn7.VisibleIndex = 5
        GridColumn7.Width = 76
        ' 
        ' stkbttn
        ' 
        stkbttn.AutoHeight = False
        stkbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        stkbttn.Name = "stkbttn"
        ' 
        ' GridColumn8
        ' 
        GridColumn8.Caption = "Dizayn Dosya"
        GridColumn8.ColumnEdit = stkbttn
        GridColumn8.FieldName = "STKFTDIZDOS"
        GridColumn8.Name = "GridColumn8"
        GridColumn8.Visible = True
        GridColumn8.VisibleIndex = 6
        GridColumn8.Width = 76
        ' 
        ' GridColumn9
        ' 
        GridColumn9.Caption = "Fiyat Tipi"
        GridColumn9.ColumnEdit = stkbttn
        GridColumn9.FieldName = "STKFTFIYTIP"
        GridColumn9.Name = "GridColumn9"
        GridColumn9.Tag = True
        GridColumn9.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        GridColumn9.Visible = True
        GridColumn9.VisibleIndex = 7
        GridColumn9.Width = 80
        ' 
        ' GridColumn93
        ' 
        GridColumn93.Caption = "Fiş Satır Sayısı"
        GridColumn93.FieldName = "STKFTMAXSATIR"
        GridColumn93.Name = "GridColumn93"
        GridColumn93.Visible = True
        GridColumn93.VisibleIndex = 8
        ' 
        ' GridColumn94
        ' 
        GridColumn94.Caption = "ÖTV"
        GridColumn94.ColumnEdit = stkchk
        GridColumn94.FieldName = "STKFTOTVFLAG"
        GridColumn94.Name = "GridColumn94"
        GridColumn94.Visible = True
        GridColumn94.VisibleIndex = 9
        ' 
        ' GridColumn95
        ' 
        GridColumn95.Caption = "Muhasebe Fiş Tipi"
        GridColumn95.ColumnEdit = stkbttn
        GridColumn95.FieldName = "STKFTMUHFTNO"
        GridColumn95.Name = "GridColumn95"
        GridColumn95.Visible = True
        GridColumn95.VisibleIndex = 10
        ' 
        ' GridColumn96
        ' 
        GridColumn96.Caption = "Muhasebe Grup Kodu"
        GridColumn96.ColumnEdit = stkbttn
        GridColumn96.FieldName = "STKFTMUHGRUP"
        GridColumn96.Name = "GridColumn96"
        GridColumn96.Visible = True
        GridColumn96.VisibleIndex = 11
        ' 
        ' tabCari
        ' 
        tabCari.Controls.Add(GridControl2)
        tabCari.Name = "tabCari"
        tabCari.Size = New Size(1282, 660)
        tabCari.Text = "02-Cari"
        ' 
        ' GridControl2
        ' 
        GridControl2.Dock = DockStyle.Fill
        GridControl2.Location = New Point(0, 0)
        GridControl2.MainView = GridView2
        GridControl2.MenuManager = BarManager1
        GridControl2.Name = "GridControl2"
        GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {carchk, carbttn})
        GridControl2.Size = New Size(1282, 660)
        GridControl2.TabIndex = 1
        GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView2})
        ' 
        ' GridView2
        ' 
        GridView2.ActiveFilterEnabled = False
        GridView2.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn10, GridColumn11, GridColumn12, GridColumn13, GridColumn14, GridColumn98, GridColumn16, GridColumn97, GridColumn15, GridColumn99})
        GridView2.GridControl = GridControl2
        GridView2.Name = "GridView2"
        GridView2.OptionsCustomization.AllowColumnMoving = False
        GridView2.OptionsCustomization.AllowColumnResizing = False
        GridView2.OptionsCustomization.AllowFilter = False
        GridView2.OptionsCustomization.AllowGroup = False
        GridView2.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView2.OptionsCustomization.AllowQuickHideColumns = False
        GridView2.OptionsCustomization.AllowSort = False
        GridView2.OptionsLayout.Columns.AddNewColumns = False
        GridView2.OptionsNavigation.AutoMoveRowFocus = False
        GridView2.OptionsNavigation.EnterMoveNextColumn = True
        GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView2.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridView2.OptionsView.ShowGroupPanel = False
        GridView2.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn10
        ' 
        GridColumn10.Caption = "No"
        GridColumn10.FieldName = "CARGENFTNO"
        GridColumn10.Name = "GridColumn10"
        GridColumn10.OptionsColumn.AllowEdit = False
        GridColumn10.OptionsColumn.ReadOnly = True
        GridColumn10.Visible = True
        GridColumn10.VisibleIndex = 0
        ' 
        ' GridColumn11
        ' 
        GridColumn11.Caption = "Fiş Tip Kodu"
        GridColumn11.FieldName = "CARGENFTKOD"
        GridColumn11.Name = "GridColumn11"
        GridColumn11.OptionsColumn.AllowEdit = False
        GridColumn11.OptionsColumn.ReadOnly = True
        GridColumn11.Visible = True
        GridColumn11.VisibleIndex = 1
        ' 
        ' GridColumn12
        ' 
        GridColumn12.Caption = "Fiş Tip Açıklaması"
        GridColumn12.FieldName = "CARGENFTACIKLAMA"
        GridColumn12.Name = "GridColumn12"
        GridColumn12.OptionsColumn.AllowEdit = False
        GridColumn12.OptionsColumn.ReadOnly = True
        GridColumn12.Visible = True
        GridColumn12.VisibleIndex = 2
        ' 
        ' GridColumn13
        ' 
        GridColumn13.Caption = "Onay"
        GridColumn13.ColumnEdit = carchk
        GridColumn13.FieldName = "CARFTONAY"
        GridColumn13.Name = "GridColumn13"
        GridColumn13.Visible = True
        GridColumn13.VisibleIndex = 3
        ' 
        ' carchk
        ' 
        carchk.AutoHeight = False
        carchk.Name = "carchk"
        carchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn14
        ' 
        GridColumn14.Caption = "Evrak No"
        GridColumn14.ColumnEdit = carbttn
        GridColumn14.FieldName = "CARFTEVRAKNO"
        GridColumn14.Name = "GridColumn14"
        GridColumn14.Visible = True
        GridColumn14.VisibleIndex = 4
        ' 
        ' carbttn
        ' 
        carbttn.AutoHeight = False
        carbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        carbttn.Name = "carbttn"
        ' 
        ' GridColumn98
        ' 
        GridColumn98.Caption = "Dizayn Dosyası"
        GridColumn98.ColumnEdit = carbttn
        GridColumn98.FieldName = "CARFTDIZDOS"
        GridColumn98.Name = "GridColumn98"
        GridColumn98.Visible = True
        GridColumn98.VisibleIndex = 5
        ' 
        ' GridColumn16
        ' 
        GridColumn16.Caption = "Muhasebe Fiş"
        GridColumn16.ColumnEdit = carbttn
        GridColumn16.FieldName = "CARFTMUHFTNO"
        GridColumn16.Name = "GridColumn16"
        GridColumn16.Visible = True
        GridColumn16.VisibleIndex = 6
        ' 
        ' GridColumn97
        ' 
        GridColumn97.Caption = "Muhasebe Grup Kodu"
        GridColumn97.ColumnEdit = carbttn
        GridColumn97.FieldName = "CARFTMUHGRUP"
        GridColumn97.Name = "GridColumn97"
        GridColumn97.Visible = True
        GridColumn97.VisibleIndex = 7
        ' 
        ' GridColumn15
        ' 
        GridColumn15.Caption = "Karşı Fiş Tipi"
        GridColumn15.ColumnEdit = carbttn
        GridColumn15.FieldName = "CARFTKARFTNO"
        GridColumn15.Name = "GridColumn15"
        GridColumn15.Visible = True
        GridColumn15.VisibleIndex = 8
        ' 
        ' GridColumn99
        ' 
        GridColumn99.Caption = "Modul"
        GridColumn99.FieldName = "CARFTMODUL"
        GridColumn99.Name = "GridColumn99"
        ' 
        ' tabFatura
        ' 
        tabFatura.Controls.Add(GridControl3)
        tabFatura.Name = "tabFatura"
        tabFatura.Size = New Size(1282, 660)
        tabFatura.Text = "03-Fatura"
        ' 
        ' GridControl3
        ' 
        GridControl3.Dock = DockStyle.Fill
        GridControl3.Location = New Point(0, 0)
        GridControl3.MainView = GridView3
        GridControl3.MenuManager = BarManager1
        GridControl3.Name = "GridControl3"
        GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {fatchk, secfatislemtipi, fatbttn})
        GridControl3.Size = New Size(1282, 660)
        GridControl3.TabIndex = 1
        GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView3})
        ' 
        ' GridView3
        ' 
        GridView3.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView3.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn100, GridColumn17, GridColumn18, GridColumn19, GridColumn110, GridColumn20, GridColumn162, GridColumn21, GridColumn22, GridColumn23, GridColumn24, GridColumn25, GridColumn26, GridColumn27, GridColumn101, GridColumn102, GridColumn103, GridColumn104, GridColumn105, GridColumn106, GridColumn107, GridColumn108, GridColumn109})
        GridView3.GridControl = GridControl3
        GridView3.Name = "GridView3"
        GridView3.OptionsCustomization.AllowColumnMoving = False
        GridView3.OptionsCustomization.AllowColumnResizing = False
        GridView3.OptionsCustomization.AllowFilter = False
        GridView3.OptionsCustomization.AllowGroup = False
        GridView3.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView3.OptionsCustomization.AllowQuickHideColumns = False
        GridView3.OptionsCustomization.AllowSort = False
        GridView3.OptionsLayout.Columns.AddNewColumns = False
        GridView3.OptionsNavigation.EnterMoveNextColumn = True
        GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView3.OptionsView.ShowGroupPanel = False
        GridView3.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn100
        ' 
        GridColumn100.Caption = "Modul"
        GridColumn100.FieldName = "FATFTMODUL"
        GridColumn100.Name = "GridColumn100"
        ' 
        ' GridColumn17
        ' 
        GridColumn17.Caption = "No"
        GridColumn17.FieldName = "FATGENFTNO"
        GridColumn17.Name = "GridColumn17"
        GridColumn17.OptionsColumn.AllowEdit = False
        GridColumn17.OptionsColumn.ReadOnly = True
        GridColumn17.Visible = True
        GridColumn17.VisibleIndex = 0
        ' 
        ' GridColumn18
        ' 
        GridColumn18.Caption = "Fiş Tip Kodu"
        GridColumn18.FieldName = "FATGENFTKOD"
        GridColumn18.Name = "GridColumn18"
        GridColumn18.OptionsColumn.AllowEdit = False
        GridColumn18.OptionsColumn.ReadOnly = True
        GridColumn18.Visible = True
        GridColumn18.VisibleIndex = 1
        ' 
        ' GridColumn19
        ' 
        GridColumn19.Caption = "Fiş Tip Açıklaması"
        GridColumn19.FieldName = "FATGENFTACIKLAMA"
        GridColumn19.Name = "GridColumn19"
        GridColumn19.OptionsColumn.AllowEdit = False
        GridColumn19.OptionsColumn.ReadOnly = True
        GridColumn19.Visible = True
        GridColumn19.VisibleIndex = 2
        ' 
        ' GridColumn110
        ' 
        GridColumn110.Caption = "İşlem Tipi"
        GridColumn110.ColumnEdit = secfatislemtipi
        GridColumn110.FieldName = "FATGENFTTIP"
        GridColumn110.Name = "GridColumn110"
        GridColumn110.OptionsColumn.AllowEdit = False
        GridColumn110.OptionsColumn.ReadOnly = True
        GridColumn110.Visible = True
        GridColumn110.VisibleIndex = 3
        ' 
        ' secfatislemtipi
        ' 
        secfatislemtipi.AutoHeight = False
        secfatislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        secfatislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "No", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        secfatislemtipi.Name = "secfatislemtipi"
        secfatislemtipi.NullText = ""
        ' 
        ' GridColumn20
        ' 
        GridColumn20.Caption = "Onay"
        GridColumn20.ColumnEdit = fatchk
        GridColumn20.FieldName = "FATFTONAY"
        GridColumn20.Name = "GridColumn20"
        GridColumn20.Visible = True
        GridColumn20.VisibleIndex = 4
        ' 
        ' fatchk
        ' 
        fatchk.AutoHeight = False
        fatchk.Name = "fatchk"
        fatchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn162
        ' 
        GridColumn162.Caption = "Evrak No"
        GridColumn162.ColumnEdit = fatbttn
        GridColumn162.FieldName = "FATFTEVRAKNO"
        GridColumn162.Name = "GridColumn162"
        GridColumn162.Visible = True
        GridColumn162.VisibleIndex = 5
        ' 
        ' fatbttn
        ' 
        fatbttn.AutoHeight = False
        fatbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        fatbttn.Name = "fatbttn"
        ' 
        ' GridColumn21
        ' 
        GridColumn21.Caption = "Dizayn Dosyası"
        GridColumn21.ColumnEdit = fatbttn
        GridColumn21.FieldName = "FATFTDIZDOS"
        GridColumn21.Name = "GridColumn21"
        GridColumn21.Visible = True
        GridColumn21.VisibleIndex = 6
        ' 
        ' GridColumn22
        ' 
        GridColumn22.Caption = "Muhasebe Grubu"
        GridColumn22.ColumnEdit = fatbttn
        GridColumn22.FieldName = "FATFTMUHGRUP"
        GridColumn22.Name = "GridColumn22"
        GridColumn22.Visible = True
        GridColumn22.VisibleIndex = 7
        ' 
        ' GridColumn23
        ' 
        GridColumn23.Caption = "Stok Fişi Tipi"
        GridColumn23.ColumnEdit = fatbttn
        GridColumn23.FieldName = "FATFTSTKFTNO"
        GridColumn23.Name = "GridColumn23"
        GridColumn23.Visible = True
        GridColumn23.VisibleIndex = 8
        ' 
        ' GridColumn24
        ' 
        GridColumn24.Caption = "Cari Fişi Tipi"
        GridColumn24.ColumnEdit = fatbttn
        GridColumn24.FieldName = "FATFTCARFTNO"
        GridColumn24.Name = "GridColumn24"
        GridColumn24.Visible = True
        GridColumn24.VisibleIndex = 9
        ' 
        ' GridColumn25
        ' 
        GridColumn25.Caption = "Muhasebe Fişi Tipi"
        GridColumn25.ColumnEdit = fatbttn
        GridColumn25.FieldName = "FATFTMUHFTNO"
        GridColumn25.Name = "GridColumn25"
        GridColumn25.Visible = True
        GridColumn25.VisibleIndex = 10
        ' 
        ' GridColumn26
        ' 
        GridColumn26.Caption = "Kasa Fişi Tipi"
        GridColumn26.ColumnEdit = fatbttn
        GridColumn26.FieldName = "FATFTKASFTNO"
        GridColumn26.Name = "GridColumn26"
        GridColumn26.Visible = True
        GridColumn26.VisibleIndex = 11
        ' 
        ' GridColumn27
        ' 
        GridColumn27.Caption = "Banka Fişi Tipi"
        GridColumn27.ColumnEdit = fatbttn
        GridColumn27.FieldName = "FATFTBANFTNO"
        GridColumn27.Name = "GridColumn27"
        GridColumn27.Visible = True
        GridColumn27.VisibleIndex = 12
        ' 
        ' GridColumn101
        ' 
        GridColumn101.Caption = "KDV Dahil"
        GridColumn101.ColumnEdit = fatchk
        GridColumn101.FieldName = "FATFTKDVDAHIL"
        GridColumn101.Name = "GridColumn101"
        GridColumn101.Visible = True
        GridColumn101.VisibleIndex = 13
        ' 
        ' GridColumn102
        ' 
        GridColumn102.Caption = "Kapalı"
        GridColumn102.ColumnEdit = fatchk
        GridColumn102.FieldName = "FATFTKAPALI"
        GridColumn102.Name = "GridColumn102"
        GridColumn102.Visible = True
        GridColumn102.VisibleIndex = 14
        ' 
        ' GridColumn103
        ' 
        GridColumn103.Caption = "Tevkifat No"
        GridColumn103.ColumnEdit = fatbttn
        GridColumn103.FieldName = "FATFTTEVNO"
        GridColumn103.Name = "GridColumn103"
        GridColumn103.Visible = True
        GridColumn103.VisibleIndex = 15
        ' 
        ' GridColumn104
        ' 
        GridColumn104.Caption = "İşlem Grup Kodu"
        GridColumn104.ColumnEdit = fatbttn
        GridColumn104.FieldName = "FATFTISLGRPNO"
        GridColumn104.Name = "GridColumn104"
        GridColumn104.Visible = True
        GridColumn104.VisibleIndex = 16
        ' 
        ' GridColumn105
        ' 
        GridColumn105.Caption = "Cari Muhasebe Grup Kodu"
        GridColumn105.ColumnEdit = fatbttn
        GridColumn105.FieldName = "FATFTCARMUHGRUP"
        GridColumn105.Name = "GridColumn105"
        GridColumn105.Visible = True
        GridColumn105.VisibleIndex = 17
        ' 
        ' GridColumn106
        ' 
        GridColumn106.Caption = "Fiş Satır Sayısı"
        GridColumn106.FieldName = "FATFTMAXSATIR"
        GridColumn106.Name = "GridColumn106"
        GridColumn106.Visible = True
        GridColumn106.VisibleIndex = 18
        ' 
        ' GridColumn107
        ' 
        GridColumn107.Caption = "ÖTV"
        GridColumn107.ColumnEdit = fatchk
        GridColumn107.FieldName = "FATFTOTVFLAG"
        GridColumn107.Name = "GridColumn107"
        GridColumn107.Visible = True
        GridColumn107.VisibleIndex = 19
        ' 
        ' GridColumn108
        ' 
        GridColumn108.Caption = "ÖTV/KDV Blokaj"
        GridColumn108.ColumnEdit = fatchk
        GridColumn108.FieldName = "FATFTKDVOTVBLOKAJ"
        GridColumn108.Name = "GridColumn108"
        GridColumn108.Visible = True
        GridColumn108.VisibleIndex = 20
        ' 
        ' GridColumn109
        ' 
        GridColumn109.Caption = "E-Fatura Evrak No"
        GridColumn109.ColumnEdit = fatbttn
        GridColumn109.FieldName = "FATFTEEVRAKNO"
        GridColumn109.Name = "GridColumn109"
        GridColumn109.Visible = True
        GridColumn109.VisibleIndex = 21
        ' 
        ' tabMuhasebe
        ' 
        tabMuhasebe.Controls.Add(GridControl4)
        tabMuhasebe.Name = "tabMuhasebe"
        tabMuhasebe.Size = New Size(1282, 660)
        tabMuhasebe.Text = "04-Muhasebe"
        ' 
        ' GridControl4
        ' 
        GridControl4.Dock = DockStyle.Fill
        GridControl4.Location = New Point(0, 0)
        GridControl4.MainView = GridView4
        GridControl4.MenuManager = BarManager1
        GridControl4.Name = "GridControl4"
        GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {muhchk, muhbttn})
        GridControl4.Size = New Size(1282, 660)
        GridControl4.TabIndex = 1
        GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView4})
        ' 
        ' GridView4
        ' 
        GridView4.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn111, GridColumn28, GridColumn29, GridColumn30, GridColumn31, GridColumn32, GridColumn33, GridColumn34})
        GridView4.GridControl = GridControl4
        GridView4.Name = "GridView4"
        GridView4.OptionsCustomization.AllowColumnMoving = False
        GridView4.OptionsCustomization.AllowColumnResizing = False
        GridView4.OptionsCustomization.AllowFilter = False
        GridView4.OptionsCustomization.AllowGroup = False
        GridView4.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView4.OptionsCustomization.AllowQuickHideColumns = False
        GridView4.OptionsCustomization.AllowSort = False
        GridView4.OptionsLayout.Columns.AddNewColumns = False
        GridView4.OptionsNavigation.EnterMoveNextColumn = True
        GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView4.OptionsView.ShowGroupPanel = False
        GridView4.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn111
        ' 
        GridColumn111.Caption = "Modul"
        GridColumn111.FieldName = "MUHFTMODUL"
        GridColumn111.Name = "GridColumn111"
        ' 
        ' GridColumn28
        ' 
        GridColumn28.Caption = "No"
        GridColumn28.FieldName = "MUHGENFTNO"
        GridColumn28.Name = "GridColumn28"
        GridColumn28.OptionsColumn.AllowEdit = False
        GridColumn28.OptionsColumn.ReadOnly = True
        GridColumn28.Visible = True
        GridColumn28.VisibleIndex = 0
        ' 
        ' GridColumn29
        ' 
        GridColumn29.Caption = "Fiş Tip Kodu"
        GridColumn29.FieldName = "MUHGENFTKOD"
        GridColumn29.Name = "GridColumn29"
        GridColumn29.OptionsColumn.AllowEdit = False
        GridColumn29.OptionsColumn.ReadOnly = True
        GridColumn29.Visible = True
        GridColumn29.VisibleIndex = 1
        ' 
        ' GridColumn30
        ' 
        GridColumn30.Caption = "Fiş Tip Açıklaması"
        GridColumn30.FieldName = "MUHGENFTACIKLAMA"
        GridColumn30.Name = "GridColumn30"
        GridColumn30.OptionsColumn.AllowEdit = False
        GridColumn30.OptionsColumn.ReadOnly = True
        GridColumn30.Visible = True
        GridColumn30.VisibleIndex = 2
        ' 
        ' GridColumn31
        ' 
        GridColumn31.Caption = "Onay"
        GridColumn31.ColumnEdit = muhchk
        GridColumn31.FieldName = "MUHFTONAY"
        GridColumn31.Name = "GridColumn31"
        GridColumn31.Visible = True
        GridColumn31.VisibleIndex = 3
        ' 
        ' muhchk
        ' 
        muhchk.AutoHeight = False
        muhchk.Name = "muhchk"
        muhchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn32
        ' 
        GridColumn32.Caption = "Evrak No"
        GridColumn32.ColumnEdit = muhbttn
        GridColumn32.FieldName = "MUHFTEVRAKNO"
        GridColumn32.Name = "GridColumn32"
        GridColumn32.Visible = True
        GridColumn32.VisibleIndex = 4
        ' 
        ' muhbttn
        ' 
        muhbttn.AutoHeight = False
        muhbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        muhbttn.Name = "muhbttn"
        ' 
        ' GridColumn33
        ' 
        GridColumn33.Caption = "Dizayn Dosyası"
        GridColumn33.ColumnEdit = muhbttn
        GridColumn33.FieldName = "MUHFTDIZDOS"
        GridColumn33.Name = "GridColumn33"
        GridColumn33.Visible = True
        GridColumn33.VisibleIndex = 5
        ' 
        ' GridColumn34
        ' 
        GridColumn34.Caption = "Geçmiş İşlem Gün"
        GridColumn34.FieldName = "MUHFTISLGUN"
        GridColumn34.Name = "GridColumn34"
        GridColumn34.Visible = True
        GridColumn34.VisibleIndex = 6
        ' 
        ' tabCekSenet
        ' 
        tabCekSenet.Controls.Add(GridControl5)
        tabCekSenet.Name = "tabCekSenet"
        tabCekSenet.Size = New Size(1282, 660)
        tabCekSenet.Text = "05-Çek / Senet"
        ' 
        ' GridControl5
        ' 
        GridControl5.Dock = DockStyle.Fill
        GridControl5.Location = New Point(0, 0)
        GridControl5.MainView = GridView5
        GridControl5.MenuManager = BarManager1
        GridControl5.Name = "GridControl5"
        GridControl5.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {csnchk, csnbttn})
        GridControl5.Size = New Size(1282, 660)
        GridControl5.TabIndex = 1
        GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView5})
        ' 
        ' GridView5
        ' 
        GridView5.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn112, GridColumn35, GridColumn36, GridColumn37, GridColumn38, GridColumn39, GridColumn40, GridColumn41, GridColumn42, GridColumn43, GridColumn44, GridColumn45, GridColumn113, GridColumn114, GridColumn115, GridColumn116})
        GridView5.GridControl = GridControl5
        GridView5.Name = "GridView5"
        GridView5.OptionsCustomization.AllowColumnMoving = False
        GridView5.OptionsCustomization.AllowColumnResizing = False
        GridView5.OptionsCustomization.AllowFilter = False
        GridView5.OptionsCustomization.AllowGroup = False
        GridView5.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView5.OptionsCustomization.AllowQuickHideColumns = False
        GridView5.OptionsCustomization.AllowSort = False
        GridView5.OptionsLayout.Columns.AddNewColumns = False
        GridView5.OptionsNavigation.EnterMoveNextColumn = True
        GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView5.OptionsView.ShowGroupPanel = False
        GridView5.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn112
        ' 
        GridColumn112.Caption = "MODUL"
        GridColumn112.FieldName = "CSNFTMODUL"
        GridColumn112.Name = "GridColumn112"
        ' 
        ' GridColumn35
        ' 
        GridColumn35.Caption = "No"
        GridColumn35.FieldName = "CSNGENFTNO"
        GridColumn35.Name = "GridColumn35"
        GridColumn35.OptionsColumn.AllowEdit = False
        GridColumn35.OptionsColumn.ReadOnly = True
        GridColumn35.Visible = True
        GridColumn35.VisibleIndex = 0
        ' 
        ' GridColumn36
        ' 
        GridColumn36.Caption = "Fiş Tip Kodu"
        GridColumn36.FieldName = "CSNGENFTKOD"
        GridColumn36.Name = "GridColumn36"
        GridColumn36.OptionsColumn.AllowEdit = False
        GridColumn36.OptionsColumn.ReadOnly = True
        GridColumn36.Visible = True
        GridColumn36.VisibleIndex = 1
        ' 
        ' GridColumn37
        ' 
        GridColumn37.Caption = "Fiş Tip Açıklaması"
        GridColumn37.FieldName = "CSNGENFTACIKLAMA"
        GridColumn37.Name = "GridColumn37"
        GridColumn37.OptionsColumn.AllowEdit = False
        GridColumn37.OptionsColumn.ReadOnly = True
        GridColumn37.Visible = True
        GridColumn37.VisibleIndex = 2
        ' 
        ' GridColumn38
        ' 
        GridColumn38.Caption = "Onay"
        GridColumn38.ColumnEdit = csnchk
        GridColumn38.FieldName = "CSNFTONAY"
        GridColumn38.Name = "GridColumn38"
        GridColumn38.Visible = True
        GridColumn38.VisibleIndex = 3
        ' 
        ' csnchk
        ' 
        csnchk.AutoHeight = False
        csnchk.Name = "csnchk"
        csnchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn39
        ' 
        GridColumn39.Caption = "Evrak No"
        GridColumn39.ColumnEdit = csnbttn
        GridColumn39.FieldName = "CSNFTEVRAKNO"
        GridColumn39.Name = "GridColumn39"
        GridColumn39.Visible = True
        GridColumn39.VisibleIndex = 4
        ' 
        ' csnbttn
        ' 
        csnbttn.AutoHeight = False
        csnbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        csnbttn.Name = "csnbttn"
        ' 
        ' GridColumn40
        ' 
        GridColumn40.Caption = "Dizayn Dosyası"
        GridColumn40.ColumnEdit = csnbttn
        GridColumn40.FieldName = "CSNFTDIZDOS"
        GridColumn40.Name = "GridColumn40"
        GridColumn40.Visible = True
        GridColumn40.VisibleIndex = 5
        ' 
        ' GridColumn41
        ' 
        GridColumn41.Caption = "Entegrasyon "
        GridColumn41.FieldName = "CSNFTENTTABLO"
        GridColumn41.Name = "GridColumn41"
        ' 
        ' GridColumn42
        ' 
        GridColumn42.Caption = "Cari Fiş Tipi"
        GridColumn42.ColumnEdit = csnbttn
        GridColumn42.FieldName = "CSNFTCARFT"
        GridColumn42.Name = "GridColumn42"
        GridColumn42.Visible = True
        GridColumn42.VisibleIndex = 6
        ' 
        ' GridColumn43
        ' 
        GridColumn43.Caption = "Muhasebe Fiş Tipi"
        GridColumn43.ColumnEdit = csnbttn
        GridColumn43.FieldName = "CSNFTMUHFT"
        GridColumn43.Name = "GridColumn43"
        GridColumn43.Visible = True
        GridColumn43.VisibleIndex = 8
        ' 
        ' GridColumn44
        ' 
        GridColumn44.Caption = "Kasa Fiş Tipi"
        GridColumn44.ColumnEdit = csnbttn
        GridColumn44.FieldName = "CSNFTKASFT"
        GridColumn44.Name = "GridColumn44"
        GridColumn44.Visible = True
        GridColumn44.VisibleIndex = 9
        ' 
        ' GridColumn45
        ' 
        GridColumn45.Caption = "Banka Fiş Tipi"
        GridColumn45.ColumnEdit = csnbttn
        GridColumn45.FieldName = "CSNFTBANFT"
        GridColumn45.Name = "GridColumn45"
        GridColumn45.Visible = True
        GridColumn45.VisibleIndex = 10
        ' 
        ' GridColumn113
        ' 
        GridColumn113.Caption = "İşlem Grup Kodu"
        GridColumn113.ColumnEdit = csnbttn
        GridColumn113.FieldName = "CSNFTISLGRPNO"
        GridColumn113.Name = "GridColumn113"
        GridColumn113.Visible = True
        GridColumn113.VisibleIndex = 12
        ' 
        ' GridColumn114
        ' 
        GridColumn114.Caption = "Pozisyon"
        GridColumn114.ColumnEdit = csnbttn
        GridColumn114.FieldName = "CSNFTPOZ"
        GridColumn114.Name = "GridColumn114"
        GridColumn114.Visible = True
        GridColumn114.VisibleIndex = 13
        ' 
        ' GridColumn115
        ' 
        GridColumn115.Caption = "Cari Virman Fiş Tipi"
        GridColumn115.ColumnEdit = csnbttn
        GridColumn115.FieldName = "CSNFTCARVIRFT"
        GridColumn115.Name = "GridColumn115"
        GridColumn115.Visible = True
        GridColumn115.VisibleIndex = 7
        ' 
        ' GridColumn116
        ' 
        GridColumn116.Caption = "Banka Virman Fiş Tipi"
        GridColumn116.ColumnEdit = csnbttn
        GridColumn116.FieldName = "CSNFTBANVIRFT"
        GridColumn116.Name = "GridColumn116"
        GridColumn116.Visible = True
        GridColumn116.VisibleIndex = 11
        ' 
        ' tabIrsaliye
        ' 
        tabIrsaliye.Controls.Add(GridControl6)
        tabIrsaliye.Name = "tabIrsaliye"
        tabIrsaliye.Size = New Size(1282, 660)
        tabIrsaliye.Text = "06-İrsaliye"
        ' 
        ' GridControl6
        ' 
        GridControl6.Dock = DockStyle.Fill
        GridControl6.Location = New Point(0, 0)
        GridControl6.MainView = GridView6
        GridControl6.MenuManager = BarManager1
        GridControl6.Name = "GridControl6"
        GridControl6.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {irschk, secirsislemtipi, irsbttn})
        GridControl6.Size = New Size(1282, 660)
        GridControl6.TabIndex = 1
        GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView6})
        ' 
        ' GridView6
        ' 
        GridView6.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView6.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn117, GridColumn46, GridColumn47, GridColumn48, GridColumn118, GridColumn49, GridColumn50, GridColumn51, GridColumn52, GridColumn119, GridColumn120, GridColumn121, GridColumn122, GridColumn123, GridColumn124, GridColumn125, GridColumn126, GridColumn127})
        GridView6.GridControl = GridControl6
        GridView6.Name = "GridView6"
        GridView6.OptionsCustomization.AllowColumnMoving = False
        GridView6.OptionsCustomization.AllowColumnResizing = False
        GridView6.OptionsCustomization.AllowFilter = False
        GridView6.OptionsCustomization.AllowGroup = False
        GridView6.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView6.OptionsCustomization.AllowQuickHideColumns = False
        GridView6.OptionsCustomization.AllowSort = False
        GridView6.OptionsLayout.Columns.AddNewColumns = False
        GridView6.OptionsNavigation.EnterMoveNextColumn = True
        GridView6.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView6.OptionsView.ShowGroupPanel = False
        GridView6.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn117
        ' 
        GridColumn117.Caption = "modul"
        GridColumn117.FieldName = "IRSFTMODUL"
        GridColumn117.Name = "GridColumn117"
        ' 
        ' GridColumn46
        ' 
        GridColumn46.Caption = "No"
        GridColumn46.FieldName = "IRSGENFTNO"
        GridColumn46.Name = "GridColumn46"
        GridColumn46.OptionsColumn.AllowEdit = False
        GridColumn46.OptionsColumn.ReadOnly = True
        GridColumn46.Visible = True
        GridColumn46.VisibleIndex = 0
        ' 
        ' GridColumn47
        ' 
        GridColumn47.Caption = "Fiş Tip Kodu"
        GridColumn47.FieldName = "IRSGENFTKOD"
        GridColumn47.Name = "GridColumn47"
        GridColumn47.OptionsColumn.AllowEdit = False
        GridColumn47.OptionsColumn.ReadOnly = True
        GridColumn47.Visible = True
        GridColumn47.VisibleIndex = 1
        ' 
        ' GridColumn48
        ' 
        GridColumn48.Caption = "Fiş Tip Açıklaması"
        GridColumn48.FieldName = "IRSGENFTACIKLAMA"
        GridColumn48.Name = "GridColumn48"
        GridColumn48.OptionsColumn.AllowEdit = False
        GridColumn48.OptionsColumn.ReadOnly = True
        GridColumn48.Visible = True
        GridColumn48.VisibleIndex = 2
        ' 
        ' GridColumn118
        ' 
        GridColumn118.Caption = "İşlem Tipi"
        GridColumn118.ColumnEdit = secirsislemtipi
        GridColumn118.FieldName = "IRSGENFTTIP"
        GridColumn118.Name = "GridColumn118"
        GridColumn118.Visible = True
        GridColumn118.VisibleIndex = 3
        ' 
        ' secirsislemtipi
        ' 
        secirsislemtipi.AutoHeight = False
        secirsislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secirsislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        secirsislemtipi.Name = "secirsislemtipi"
        secirsislemtipi.NullText = ""
        ' 
        ' GridColumn49
        ' 
        GridColumn49.Caption = "Onay"
        GridColumn49.ColumnEdit = irschk
        GridColumn49.FieldName = "IRSFTONAY"
        GridColumn49.Name = "GridColumn49"
        GridColumn49.Visible = True
        GridColumn49.VisibleIndex = 4
        ' 
        ' irschk
        ' 
        irschk.AutoHeight = False
        irschk.Name = "irschk"
        irschk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn50
        ' 
        GridColumn50.Caption = "Evrak No"
        GridColumn50.ColumnEdit = irsbttn
        GridColumn50.FieldName = "IRSFTEVRAKNO"
        GridColumn50.Name = "GridColumn50"
        GridColumn50.Visible = True
        GridColumn50.VisibleIndex = 5
        ' 
        ' irsbttn
        ' 
        irsbttn.AutoHeight = False
        irsbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        irsbttn.Name = "irsbttn"
        ' 
        ' GridColumn51
        ' 
        GridColumn51.Caption = "Dizayn Dosyası"
        GridColumn51.ColumnEdit = irsbttn
        GridColumn51.FieldName = "IRSFTDIZDOS"
        GridColumn51.Name = "GridColumn51"
        GridColumn51.Visible = True
        GridColumn51.VisibleIndex = 6
        ' 
        ' GridColumn52
        ' 
        GridColumn52.Caption = "Stok Fiş Tipi"
        GridColumn52.ColumnEdit = irsbttn
        GridColumn52.FieldName = "IRSFTSTKFTNO"
        GridColumn52.Name = "GridColumn52"
        GridColumn52.Visible = True
        GridColumn52.VisibleIndex = 7
        ' 
        ' GridColumn119
        ' 
        GridColumn119.Caption = "Fatura Fiş Tip No"
        GridColumn119.ColumnEdit = irsbttn
        GridColumn119.FieldName = "IRSFTFATFTNO"
        GridColumn119.Name = "GridColumn119"
        GridColumn119.Visible = True
        GridColumn119.VisibleIndex = 8
        ' 
        ' GridColumn120
        ' 
        GridColumn120.Caption = "Fatura Kesilebilirmi"
        GridColumn120.ColumnEdit = irschk
        GridColumn120.FieldName = "IRSFTFATKONT"
        GridColumn120.Name = "GridColumn120"
        GridColumn120.Visible = True
        GridColumn120.VisibleIndex = 9
        ' 
        ' GridColumn121
        ' 
        GridColumn121.Caption = "KDV Dahil"
        GridColumn121.ColumnEdit = irschk
        GridColumn121.FieldName = "IRSFTKDVDAHIL"
        GridColumn121.Name = "GridColumn121"
        GridColumn121.Visible = True
        GridColumn121.VisibleIndex = 10
        ' 
        ' GridColumn122
        ' 
        GridColumn122.Caption = "Kapalı İrsaliye"
        GridColumn122.ColumnEdit = irschk
        GridColumn122.FieldName = "IRSFTKAPALI"
        GridColumn122.Name = "GridColumn122"
        GridColumn122.Visible = True
        GridColumn122.VisibleIndex = 11
        ' 
        ' GridColumn123
        ' 
        GridColumn123.Caption = "Tevkifat No"
        GridColumn123.ColumnEdit = irsbttn
        GridColumn123.FieldName = "IRSFTTEVNO"
        GridColumn123.Name = "GridColumn123"
        GridColumn123.Visible = True
        GridColumn123.VisibleIndex = 12
        ' 
        ' GridColumn124
        ' 
        GridColumn124.Caption = "Fiş Satır Sayısı"
        GridColumn124.ColumnEdit = irsbttn
        GridColumn124.FieldName = "IRSFTMAXSATIR"
        GridColumn124.Name = "GridColumn124"
        GridColumn124.Visible = True
        GridColumn124.VisibleIndex = 13
        ' 
        ' GridColumn125
        ' 
        GridColumn125.Caption = "ÖTV"
        GridColumn125.ColumnEdit = irschk
        GridColumn125.FieldName = "IRSFTOTVFLAG"
        GridColumn125.Name = "GridColumn125"
        GridColumn125.Visible = True
        GridColumn125.VisibleIndex = 14
        ' 
        ' GridColumn126
        ' 
        GridColumn126.Caption = "ÖTV/KDV Blokaj"
        GridColumn126.ColumnEdit = irschk
        GridColumn126.FieldName = "IRSFTKDVOTVBLOKAJ"
        GridColumn126.Name = "GridColumn126"
        GridColumn126.Visible = True
        GridColumn126.VisibleIndex = 15
        ' 
        ' GridColumn127
        ' 
        GridColumn127.Caption = "E-Evrak No"
        GridColumn127.ColumnEdit = irsbttn
        GridColumn127.FieldName = "IRSFTEEVRAKNO"
        GridColumn127.Name = "GridColumn127"
        GridColumn127.Visible = True
        GridColumn127.VisibleIndex = 16
        ' 
        ' tabUretim
        ' 
        tabUretim.Controls.Add(GridControl7)
        tabUretim.Name = "tabUretim"
        tabUretim.Size = New Size(1282, 660)
        tabUretim.Text = "07-Üretim"
        ' 
        ' GridControl7
        ' 
        GridControl7.Dock = DockStyle.Fill
        GridControl7.Location = New Point(0, 0)
        GridControl7.MainView = GridView7
        GridControl7.MenuManager = BarManager1
        GridControl7.Name = "GridControl7"
        GridControl7.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {urtchk, securtislemtipi, urtbttn})
        GridControl7.Size = New Size(1282, 660)
        GridControl7.TabIndex = 1
        GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView7})
        ' 
        ' GridView7
        ' 
        GridView7.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView7.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView7.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView7.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn128, GridColumn53, GridColumn54, GridColumn55, GridColumn57, GridColumn56, GridColumn58, GridColumn59, GridColumn60, GridColumn129, GridColumn130, GridColumn131, GridColumn132})
        GridView7.GridControl = GridControl7
        GridView7.Name = "GridView7"
        GridView7.OptionsCustomization.AllowColumnMoving = False
        GridView7.OptionsCustomization.AllowColumnResizing = False
        GridView7.OptionsCustomization.AllowFilter = False
        GridView7.OptionsCustomization.AllowGroup = False
        GridView7.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView7.OptionsCustomization.AllowQuickHideColumns = False
        GridView7.OptionsCustomization.AllowSort = False
        GridView7.OptionsLayout.Columns.AddNewColumns = False
        GridView7.OptionsNavigation.EnterMoveNextColumn = True
        GridView7.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView7.OptionsView.ShowGroupPanel = False
        GridView7.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn128
        ' 
        GridColumn128.Caption = "modul"
        GridColumn128.FieldName = "URTFTMODUL"
        GridColumn128.Name = "GridColumn128"
        ' 
        ' GridColumn53
        ' 
        GridColumn53.Caption = "No"
        GridColumn53.FieldName = "URTGENFTNO"
        GridColumn53.Name = "GridColumn53"
        GridColumn53.OptionsColumn.AllowEdit = False
        GridColumn53.OptionsColumn.ReadOnly = True
        GridColumn53.Visible = True
        GridColumn53.VisibleIndex = 0
        ' 
        ' GridColumn54
        ' 
        GridColumn54.Caption = "Fiş Tip Kodu"
        GridColumn54.FieldName = "URTGENFTKOD"
        GridColumn54.Name = "GridColumn54"
        GridColumn54.OptionsColumn.AllowEdit = False
        GridColumn54.OptionsColumn.ReadOnly = True
        GridColumn54.Visible = True
        GridColumn54.VisibleIndex = 1
        ' 
        ' GridColumn55
        ' 
        GridColumn55.Caption = "Fiş Tip Açıklaması"
        GridColumn55.FieldName = "URTGENFTACIKLAMA"
        GridColumn55.Name = "GridColumn55"
        GridColumn55.OptionsColumn.AllowEdit = False
        GridColumn55.OptionsColumn.ReadOnly = True
        GridColumn55.Visible = True
        GridColumn55.VisibleIndex = 2
        ' 
        ' GridColumn57
        ' 
        GridColumn57.Caption = "İşlem Tipi"
        GridColumn57.ColumnEdit = securtislemtipi
        GridColumn57.FieldName = "URTGENFTTIP"
        GridColumn57.Name = "GridColumn57"
        GridColumn57.Visible = True
        GridColumn57.VisibleIndex = 3
        ' 
        ' securtislemtipi
        ' 
        securtislemtipi.AutoHeight = False
        securtislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        securtislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        securtislemtipi.Name = "securtislemtipi"
        securtislemtipi.NullText = ""
        ' 
        ' GridColumn56
        ' 
        GridColumn56.Caption = "Onay"
        GridColumn56.ColumnEdit = urtchk
        GridColumn56.FieldName = "URTFTONAY"
        GridColumn56.Name = "GridColumn56"
        GridColumn56.Visible = True
        GridColumn56.VisibleIndex = 4
        ' 
        ' urtchk
        ' 
        urtchk.AutoHeight = False
        urtchk.Name = "urtchk"
        urtchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn58
        ' 
        GridColumn58.Caption = "Stok Giriş Fiş Tipi"
        GridColumn58.ColumnEdit = urtbttn
        GridColumn58.FieldName = "URTFTSTKGIRFTNO"
        GridColumn58.Name = "GridColumn58"
        GridColumn58.Visible = True
        GridColumn58.VisibleIndex = 5
        ' 
        ' urtbttn
        ' 
        urtbttn.AutoHeight = False
        urtbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        urtbttn.Name = "urtbttn"
        ' 
        ' GridColumn59
        ' 
        GridColumn59.Caption = "Stok Çıkış Fiş Tipi"
        GridColumn59.ColumnEdit = urtbttn
        GridColumn59.FieldName = "URTFTSTKCIKFTNO"
        GridColumn59.Name = "GridColumn59"
        GridColumn59.Visible = True
        GridColumn59.VisibleIndex = 6
        ' 
        ' GridColumn60
        ' 
        GridColumn60.Caption = "Muhasebe Fiş Tipi"
        GridColumn60.ColumnEdit = urtbttn
        GridColumn60.FieldName = "URTFTMUHFTNO"
        GridColumn60.Name = "GridColumn60"
        GridColumn60.Visible = True
        GridColumn60.VisibleIndex = 7
        ' 
        ' GridColumn129
        ' 
        GridColumn129.Caption = "Evrak No"
        GridColumn129.ColumnEdit = urtbttn
        GridColumn129.FieldName = "URTFTEVRAKNO"
        GridColumn129.Name = "GridColumn129"
        GridColumn129.Visible = True
        GridColumn129.VisibleIndex = 8
        ' 
        ' GridColumn130
        ' 
        GridColumn130.Caption = "Dizayn Dosyası"
        GridColumn130.ColumnEdit = urtbttn
        GridColumn130.FieldName = "URTFTDIZDOS"
        GridColumn130.Name = "GridColumn130"
        GridColumn130.Visible = True
        GridColumn130.VisibleIndex = 9
        ' 
        ' GridColumn131
        ' 
        GridColumn131.Caption = "Muh.Hes.Fat.Giriş Fiş Tipi"
        GridColumn131.ColumnEdit = urtbttn
        GridColumn131.FieldName = "URTFTMUHHESFATGIRFTNO"
        GridColumn131.Name = "GridColumn131"
        GridColumn131.Visible = True
        GridColumn131.VisibleIndex = 10
        ' 
        ' GridColumn132
        ' 
        GridColumn132.Caption = "Muh.Hes.Fat.Çıkış Fiş Tipi"
        GridColumn132.ColumnEdit = urtbttn
        GridColumn132.FieldName = "URTFTMUHHESFATCIKFTNO"
        GridColumn132.Name = "GridColumn132"
        GridColumn132.Visible = True
        GridColumn132.VisibleIndex = 11
        ' 
        ' tabSiparis
        ' 
        tabSiparis.Controls.Add(GridControl9)
        tabSiparis.Name = "tabSiparis"
        tabSiparis.Size = New Size(1282, 660)
        tabSiparis.Text = "17-Sipariş"
        ' 
        ' GridControl9
        ' 
        GridControl9.Dock = DockStyle.Fill
        GridControl9.Location = New Point(0, 0)
        GridControl9.MainView = GridView9
        GridControl9.MenuManager = BarManager1
        GridControl9.Name = "GridControl9"
        GridControl9.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {secsipfisturu, secsipislemtipi, sipbttn, sipchk})
        GridControl9.Size = New Size(1282, 660)
        GridControl9.TabIndex = 1
        GridControl9.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView9})
        ' 
        ' GridView9
        ' 
        GridView9.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView9.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView9.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView9.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn133, GridColumn61, GridColumn62, GridColumn63, GridColumn65, GridColumn66, GridColumn64, GridColumn134, GridColumn135, GridColumn136, GridColumn137, GridColumn138, GridColumn139, GridColumn140, GridColumn141, GridColumn142, GridColumn143, GridColumn144, GridColumn145, GridColumn146})
        GridView9.GridControl = GridControl9
        GridView9.Name = "GridView9"
        GridView9.OptionsCustomization.AllowColumnMoving = False
        GridView9.OptionsCustomization.AllowColumnResizing = False
        GridView9.OptionsCustomization.AllowFilter = False
        GridView9.OptionsCustomization.AllowGroup = False
        GridView9.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView9.OptionsCustomization.AllowQuickHideColumns = False
        GridView9.OptionsCustomization.AllowSort = False
        GridView9.OptionsLayout.Columns.AddNewColumns = False
        GridView9.OptionsNavigation.EnterMoveNextColumn = True
        GridView9.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView9.OptionsView.ShowGroupPanel = False
        GridView9.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn133
        ' 
        GridColumn133.Caption = "Modul"
        GridColumn133.FieldName = "SIPFTMODUL"
        GridColumn133.Name = "GridColumn133"
        ' 
        ' GridColumn61
        ' 
        GridColumn61.Caption = "No"
        GridColumn61.FieldName = "SIPGENFTNO"
        GridColumn61.Name = "GridColumn61"
        GridColumn61.OptionsColumn.AllowEdit = False
        GridColumn61.OptionsColumn.ReadOnly = True
        GridColumn61.Visible = True
        GridColumn61.VisibleIndex = 0
        ' 
        ' GridColumn62
        ' 
        GridColumn62.Caption = "Fiş Tip Kodu"
        GridColumn62.FieldName = "SIPGENFTKOD"
        GridColumn62.Name = "GridColumn62"
        GridColumn62.OptionsColumn.AllowEdit = False
        GridColumn62.OptionsColumn.ReadOnly = True
        GridColumn62.Visible = True
        GridColumn62.VisibleIndex = 1
        ' 
        ' GridColumn63
        ' 
        GridColumn63.Caption = "Fiş Tip Açıklaması"
        GridColumn63.FieldName = "SIPGENFTACIKLAMA"
        GridColumn63.Name = "GridColumn63"
        GridColumn63.OptionsColumn.AllowEdit = False
        GridColumn63.OptionsColumn.ReadOnly = True
        GridColumn63.Visible = True
        GridColumn63.VisibleIndex = 2
        ' 
        ' GridColumn65
        ' 
        GridColumn65.Caption = "Fiş Türü"
        GridColumn65.ColumnEdit = secsipfisturu
        GridColumn65.FieldName = "SIPGENFTTIP"
        GridColumn65.Name = "GridColumn65"
        GridColumn65.Visible = True
        GridColumn65.VisibleIndex = 3
        ' 
        ' secsipfisturu
        ' 
        secsipfisturu.AutoHeight = False
        secsipfisturu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secsipfisturu.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Fiş Türü")})
        secsipfisturu.Name = "secsipfisturu"
        secsipfisturu.NullText = ""
        ' 
        ' GridColumn66
        ' 
        GridColumn66.Caption = "İşlem Tipi"
        GridColumn66.ColumnEdit = secsipislemtipi
        GridColumn66.FieldName = "SIPGENFTACKAPA"
        GridColumn66.Name = "GridColumn66"
        GridColumn66.Visible = True
        GridColumn66.VisibleIndex = 4
        ' 
        ' secsipislemtipi
        ' 
        secsipislemtipi.AutoHeight = False
        secsipislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        secsipislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        secsipislemtipi.Name = "secsipislemtipi"
        secsipislemtipi.NullText = ""
        ' 
        ' GridColumn64
        ' 
        GridColumn64.Caption = "Onay"
        GridColumn64.ColumnEdit = sipchk
        GridColumn64.FieldName = "SIPFTONAY"
        GridColumn64.Name = "GridColumn64"
        GridColumn64.Visible = True
        GridColumn64.VisibleIndex = 5
        ' 
        ' sipchk
        ' 
        sipchk.AutoHeight = False
        sipchk.Name = "sipchk"
        sipchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn134
        ' 
        GridColumn134.Caption = "Evrak No"
        GridColumn134.ColumnEdit = sipbttn
        GridColumn134.FieldName = "SIPFTEVRAKNO"
        GridColumn134.Name = "GridColumn134"
        GridColumn134.Visible = True
        GridColumn134.VisibleIndex = 6
        ' 
        ' sipbttn
        ' 
        sipbttn.AutoHeight = False
        sipbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        sipbttn.Name = "sipbttn"
        ' 
        ' GridColumn135
        ' 
        GridColumn135.Caption = "Dizayn Dosyası"
        GridColumn135.ColumnEdit = sipbttn
        GridColumn135.FieldName = "SIPFTDIZDOS"
        GridColumn135.Name = "GridColumn135"
        GridColumn135.Visible = True
        GridColumn135.VisibleIndex = 7
        ' 
        ' GridColumn136
        ' 
        GridColumn136.Caption = "İrsaliye Fiş Tipi"
        GridColumn136.ColumnEdit = sipbttn
        GridColumn136.FieldName = "SIPFTIRSFTNO"
        GridColumn136.Name = "GridColumn136"
        GridColumn136.Visible = True
        GridColumn136.VisibleIndex = 8
        ' 
        ' GridColumn137
        ' 
        GridColumn137.Caption = "Fatura Fiş Tipi"
        GridColumn137.ColumnEdit = sipbttn
        GridColumn137.FieldName = "SIPFTFATFTNO"
        GridColumn137.Name = "GridColumn137"
        GridColumn137.Visible = True
        GridColumn137.VisibleIndex = 9
        ' 
        ' GridColumn138
        ' 
        GridColumn138.Caption = "KDV Dahil"
        GridColumn138.ColumnEdit = sipchk
        GridColumn138.FieldName = "SIPFTKDVDAHIL"
        GridColumn138.Name = "GridColumn138"
        GridColumn138.Visible = True
        GridColumn138.VisibleIndex = 10
        ' 
        ' GridColumn139
        ' 
        GridColumn139.Caption = "Fiş Satır Sayısı"
        GridColumn139.FieldName = "SIPFTMAXSATIR"
        GridColumn139.Name = "GridColumn139"
        GridColumn139.Visible = True
        GridColumn139.VisibleIndex = 11
        ' 
        ' GridColumn140
        ' 
        GridColumn140.Caption = "ÖTV"
        GridColumn140.ColumnEdit = sipchk
        GridColumn140.FieldName = "SIPFTOTVFLAG"
        GridColumn140.Name = "GridColumn140"
        GridColumn140.Visible = True
        GridColumn140.VisibleIndex = 12
        ' 
        ' GridColumn141
        ' 
        GridColumn141.Caption = "ÖTV/KDV Blokaj"
        GridColumn141.ColumnEdit = sipchk
        GridColumn141.FieldName = "SIPFTKDVOTVBLOKAJ"
        GridColumn141.Name = "GridColumn141"
        GridColumn141.Visible = True
        GridColumn141.VisibleIndex = 13
        ' 
        ' GridColumn142
        ' 
        GridColumn142.Caption = "Rezerv Ayırma"
        GridColumn142.ColumnEdit = sipchk
        GridColumn142.FieldName = "SIPFTREZERVAYIR"
        GridColumn142.Name = "GridColumn142"
        GridColumn142.Visible = True
        GridColumn142.VisibleIndex = 14
        ' 
        ' GridColumn143
        ' 
        GridColumn143.Caption = "Teslimatta Karşıla"
        GridColumn143.ColumnEdit = sipchk
        GridColumn143.FieldName = "SIPFTTESLIMKARSILA"
        GridColumn143.Name = "GridColumn143"
        GridColumn143.Visible = True
        GridColumn143.VisibleIndex = 15
        ' 
        ' GridColumn144
        ' 
        GridColumn144.Caption = "Kesin Sipariş "
        GridColumn144.ColumnEdit = sipchk
        GridColumn144.FieldName = "SIPFTKESINSIP"
        GridColumn144.Name = "GridColumn144"
        GridColumn144.Visible = True
        GridColumn144.VisibleIndex = 16
        ' 
        ' GridColumn145
        ' 
        GridColumn145.Caption = "Kapalı Sipariş"
        GridColumn145.FieldName = "SIPFTKAPALISIP"
        GridColumn145.Name = "GridColumn145"
        ' 
        ' GridColumn146
        ' 
        GridColumn146.Caption = "E-Evrak No"
        GridColumn146.FieldName = "SIPFTEEVRAKNO"
        GridColumn146.Name = "GridColumn146"
        ' 
        ' tabKasa
        ' 
        tabKasa.Controls.Add(GridControl10)
        tabKasa.Name = "tabKasa"
        tabKasa.Size = New Size(1282, 660)
        tabKasa.Text = "38-Kasa"
        ' 
        ' GridControl10
        ' 
        GridControl10.Dock = DockStyle.Fill
        GridControl10.Location = New Point(0, 0)
        GridControl10.MainView = GridView10
        GridControl10.MenuManager = BarManager1
        GridControl10.Name = "GridControl10"
        GridControl10.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {kaschk, seckasislemtipi, kasbttn})
        GridControl10.Size = New Size(1282, 660)
        GridControl10.TabIndex = 1
        GridControl10.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView10})
        ' 
        ' GridView10
        ' 
        GridView10.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView10.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView10.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView10.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn147, GridColumn67, GridColumn68, GridColumn69, GridColumn70, GridColumn71, GridColumn72, GridColumn75, GridColumn73, GridColumn74, GridColumn76})
        GridView10.GridControl = GridControl10
        GridView10.Name = "GridView10"
        GridView10.OptionsCustomization.AllowColumnMoving = False
        GridView10.OptionsCustomization.AllowColumnResizing = False
        GridView10.OptionsCustomization.AllowFilter = False
        GridView10.OptionsCustomization.AllowGroup = False
        GridView10.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView10.OptionsCustomization.AllowQuickHideColumns = False
        GridView10.OptionsCustomization.AllowSort = False
        GridView10.OptionsLayout.Columns.AddNewColumns = False
        GridView10.OptionsNavigation.EnterMoveNextColumn = True
        GridView10.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView10.OptionsView.ShowGroupPanel = False
        GridView10.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn147
        ' 
        GridColumn147.Caption = "modul"
        GridColumn147.FieldName = "KASFTMODUL"
        GridColumn147.Name = "GridColumn147"
        ' 
        ' GridColumn67
        ' 
        GridColumn67.Caption = "No"
        GridColumn67.FieldName = "KASGENFTNO"
        GridColumn67.Name = "GridColumn67"
        GridColumn67.OptionsColumn.AllowEdit = False
        GridColumn67.OptionsColumn.ReadOnly = True
        GridColumn67.Visible = True
        GridColumn67.VisibleIndex = 0
        ' 
        ' GridColumn68
        ' 
        GridColumn68.Caption = "Fiş Tip Kodu"
        GridColumn68.FieldName = "KASGENFTKOD"
        GridColumn68.Name = "GridColumn68"
        GridColumn68.OptionsColumn.AllowEdit = False
        GridColumn68.OptionsColumn.ReadOnly = True
        GridColumn68.Visible = True
        GridColumn68.VisibleIndex = 1
        ' 
        ' GridColumn69
        ' 
        GridColumn69.Caption = "Fiş Tip Açıklaması"
        GridColumn69.FieldName = "KASGENFTACIKLAMA"
        GridColumn69.Name = "GridColumn69"
        GridColumn69.OptionsColumn.AllowEdit = False
        GridColumn69.OptionsColumn.ReadOnly = True
        GridColumn69.Visible = True
        GridColumn69.VisibleIndex = 2
        ' 
        ' GridColumn70
        ' 
        GridColumn70.Caption = "Onay"
        GridColumn70.ColumnEdit = kaschk
        GridColumn70.FieldName = "KASFTONAY"
        GridColumn70.Name = "GridColumn70"
        GridColumn70.Visible = True
        GridColumn70.VisibleIndex = 3
        ' 
        ' kaschk
        ' 
        kaschk.AutoHeight = False
        kaschk.Name = "kaschk"
        kaschk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn71
        ' 
        GridColumn71.Caption = "Evrak No"
        GridColumn71.ColumnEdit = kasbttn
        GridColumn71.FieldName = "KASFTEVRAKNO"
        GridColumn71.Name = "GridColumn71"
        GridColumn71.Visible = True
        GridColumn71.VisibleIndex = 4
        ' 
        ' kasbttn
        ' 
        kasbttn.AutoHeight = False
        kasbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        kasbttn.Name = "kasbttn"
        ' 
        ' GridColumn72
        ' 
        GridColumn72.Caption = "Dizayn Dosyası"
        GridColumn72.ColumnEdit = kasbttn
        GridColumn72.FieldName = "KASFTDIZDOS"
        GridColumn72.Name = "GridColumn72"
        GridColumn72.Visible = True
        GridColumn72.VisibleIndex = 5
        ' 
        ' GridColumn75
        ' 
        GridColumn75.Caption = "Karşı Kasa Fiş Tipi"
        GridColumn75.ColumnEdit = kasbttn
        GridColumn75.FieldName = "KASFTKARFTNO"
        GridColumn75.Name = "GridColumn75"
        GridColumn75.Visible = True
        GridColumn75.VisibleIndex = 8
        ' 
        ' GridColumn73
        ' 
        GridColumn73.Caption = "Cari Fişi Tipi"
        GridColumn73.ColumnEdit = kasbttn
        GridColumn73.FieldName = "KASFTCARFTNO"
        GridColumn73.Name = "GridColumn73"
        GridColumn73.Visible = True
        GridColumn73.VisibleIndex = 6
        ' 
        ' GridColumn74
        ' 
        GridColumn74.Caption = "Muhasebe Fişi Tipi"
        GridColumn74.ColumnEdit = kasbttn
        GridColumn74.FieldName = "KASFTMUHFTNO"
        GridColumn74.Name = "GridColumn74"
        GridColumn74.Visible = True
        GridColumn74.VisibleIndex = 7
        ' 
        ' GridColumn76
        ' 
        GridColumn76.Caption = "Muhasebe Grup Kodu"
        GridColumn76.ColumnEdit = kasbttn
        GridColumn76.FieldName = "KASFTMUHGRUP"
        GridColumn76.Name = "GridColumn76"
        GridColumn76.Visible = True
        GridColumn76.VisibleIndex = 9
        ' 
        ' seckasislemtipi
        ' 
        seckasislemtipi.AutoHeight = False
        seckasislemtipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seckasislemtipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "no", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "İşlem Tipi")})
        seckasislemtipi.Name = "seckasislemtipi"
        seckasislemtipi.NullText = ""
        ' 
        ' tabBanka
        ' 
        tabBanka.Controls.Add(GridControl11)
        tabBanka.Name = "tabBanka"
        tabBanka.Size = New Size(1282, 660)
        tabBanka.Text = "39-Banka"
        ' 
        ' GridControl11
        ' 
        GridControl11.Dock = DockStyle.Fill
        GridControl11.Location = New Point(0, 0)
        GridControl11.MainView = GridView11
        GridControl11.MenuManager = BarManager1
        GridControl11.Name = "GridControl11"
        GridControl11.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {banchk, bnkbttn})
        GridControl11.Size = New Size(1282, 660)
        GridControl11.TabIndex = 1
        GridControl11.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView11})
        ' 
        ' GridView11
        ' 
        GridView11.Appearance.HeaderPanel.ForeColor = Color.Maroon
        GridView11.Appearance.HeaderPanel.Options.UseForeColor = True
        GridView11.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView11.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn148, GridColumn77, GridColumn78, GridColumn79, GridColumn80, GridColumn81, GridColumn82, GridColumn86, GridColumn83, GridColumn84, GridColumn85, GridColumn149})
        GridView11.GridControl = GridControl11
        GridView11.Name = "GridView11"
        GridView11.OptionsCustomization.AllowColumnMoving = False
        GridView11.OptionsCustomization.AllowColumnResizing = False
        GridView11.OptionsCustomization.AllowFilter = False
        GridView11.OptionsCustomization.AllowGroup = False
        GridView11.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.False
        GridView11.OptionsCustomization.AllowQuickHideColumns = False
        GridView11.OptionsCustomization.AllowSort = False
        GridView11.OptionsLayout.Columns.AddNewColumns = False
        GridView11.OptionsNavigation.EnterMoveNextColumn = True
        GridView11.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True
        GridView11.OptionsView.ShowGroupPanel = False
        GridView11.OptionsView.ShowIndicator = False
        ' 
        ' GridColumn148
        ' 
        GridColumn148.Caption = "modul"
        GridColumn148.FieldName = "BANFTMODUL"
        GridColumn148.Name = "GridColumn148"
        ' 
        ' GridColumn77
        ' 
        GridColumn77.Caption = "No"
        GridColumn77.FieldName = "BANGENFTNO"
        GridColumn77.Name = "GridColumn77"
        GridColumn77.OptionsColumn.AllowEdit = False
        GridColumn77.OptionsColumn.ReadOnly = True
        GridColumn77.Visible = True
        GridColumn77.VisibleIndex = 0
        ' 
        ' GridColumn78
        ' 
        GridColumn78.Caption = "Fiş Tip Kodu"
        GridColumn78.FieldName = "BANGENFTKOD"
        GridColumn78.Name = "GridColumn78"
        GridColumn78.OptionsColumn.AllowEdit = False
        GridColumn78.OptionsColumn.ReadOnly = True
        GridColumn78.Visible = True
        GridColumn78.VisibleIndex = 1
        ' 
        ' GridColumn79
        ' 
        GridColumn79.Caption = "Fiş Tip Açıklaması"
        GridColumn79.FieldName = "BANGENFTACIKLAMA"
        GridColumn79.Name = "GridColumn79"
        GridColumn79.OptionsColumn.AllowEdit = False
        GridColumn79.OptionsColumn.ReadOnly = True
        GridColumn79.Visible = True
        GridColumn79.VisibleIndex = 2
        ' 
        ' GridColumn80
        ' 
        GridColumn80.Caption = "Onay"
        GridColumn80.ColumnEdit = banchk
        GridColumn80.FieldName = "BANFTONAY"
        GridColumn80.Name = "GridColumn80"
        GridColumn80.Visible = True
        GridColumn80.VisibleIndex = 3
        ' 
        ' banchk
        ' 
        banchk.AutoHeight = False
        banchk.Name = "banchk"
        banchk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        ' 
        ' GridColumn81
        ' 
        GridColumn81.Caption = "Evrak No"
        GridColumn81.ColumnEdit = bnkbttn
        GridColumn81.FieldName = "BANFTEVRAKNO"
        GridColumn81.Name = "GridColumn81"
        GridColumn81.Visible = True
        GridColumn81.VisibleIndex = 4
        ' 
        ' bnkbttn
        ' 
        bnkbttn.AutoHeight = False
        bnkbttn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(Keys.LButton Or Keys.MButton Or Keys.Back Or Keys.Alt), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        bnkbttn.Name = "bnkbttn"
        ' 
        ' GridColumn82
        ' 
        GridColumn82.Caption = "Dizayn Dosyası"
        GridColumn82.ColumnEdit = bnkbttn
        GridColumn82.FieldName = "BANFTDIZDOS"
        GridColumn82.Name = "GridColumn82"
        GridColumn82.Visible = True
        GridColumn82.VisibleIndex = 5
        ' 
        ' GridColumn86
        ' 
        GridColumn86.Caption = "Cari Fiş Tipi"
        GridColumn86.ColumnEdit = bnkbttn
        GridColumn86.FieldName = "BANFTCARFTNO"
        GridColumn86.Name = "GridColumn86"
        GridColumn86.Visible = True
        GridColumn86.VisibleIndex = 9
        ' 
        ' GridColumn83
        ' 
        GridColumn83.Caption = "Banka Karşı Fiş Tipi"
        GridColumn83.ColumnEdit = bnkbttn
        GridColumn83.FieldName = "BANFTKARFTNO"
        GridColumn83.Name = "GridColumn83"
        GridColumn83.Visible = True
        GridColumn83.VisibleIndex = 6
        ' 
        ' GridColumn84
        ' 
        GridColumn84.Caption = "Muhasebe Fişi Tipi"
        GridColumn84.ColumnEdit = bnkbttn
        GridColumn84.FieldName = "BANFTMUHFTNO"
        GridColumn84.Name = "GridColumn84"
        GridColumn84.Visible = True
        GridColumn84.VisibleIndex = 7
        ' 
        ' GridColumn85
        ' 
        GridColumn85.Caption = "Kasa Fişi Tipi"
        GridColumn85.ColumnEdit = bnkbttn
        GridColumn85.FieldName = "BANFTKASFTNO"
        GridColumn85.Name = "GridColumn85"
        GridColumn85.Visible = True
        GridColumn85.VisibleIndex = 8
        ' 
        ' GridColumn149
        ' 
        GridColumn149.Caption = "Muhasebe Grup Kodu"
        GridColumn149.ColumnEdit = bnkbttn
        GridColumn149.FieldName = "BANFTMUHGRUP"
        GridColumn149.Name = "GridColumn149"
        GridColumn149.Visible = True
        GridColumn149.VisibleIndex = 10
        ' 
        ' frmmodulfistiptanim
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1371, 686)
        Controls.Add(XtraTabControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        IconOptions.Image = CType(resources.GetObject("frmmodulfistiptanim.IconOptions.Image"), Image)
        Name = "frmmodulfistiptanim"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Fiş Tip Tanımları"
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl1.ResumeLayout(False)
        tabSatinAlma.ResumeLayout(False)
        CType(GridControl13, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView13, ComponentModel.ISupportInitialize).EndInit()
        CType(secsatislemtipi, ComponentModel.ISupportInitialize).EndInit()
        CType(secsatislemturu, ComponentModel.ISupportInitialize).EndInit()
        CType(satchk, ComponentModel.ISupportInitialize).EndInit()
        CType(satbttn, ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, ComponentModel.ISupportInitialize).EndInit()
        tabStk.ResumeLayout(False)
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(secstkislemtipi, ComponentModel.ISupportInitialize).EndInit()
        CType(stkchk, ComponentModel.ISupportInitialize).EndInit()
        CType(stkbttn, ComponentModel.ISupportInitialize).EndInit()
        tabCari.ResumeLayout(False)
        CType(GridControl2, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView2, ComponentModel.ISupportInitialize).EndInit()
        CType(carchk, ComponentModel.ISupportInitialize).EndInit()
        CType(carbttn, ComponentModel.ISupportInitialize).EndInit()
        tabFatura.ResumeLayout(False)
        CType(GridControl3, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView3, ComponentModel.ISupportInitialize).EndInit()
        CType(secfatislemtipi, ComponentModel.ISupportInitialize).EndInit()
        CType(fatchk, ComponentModel.ISupportInitialize).EndInit()
        CType(fatbttn, ComponentModel.ISupportInitialize).EndInit()
        tabMuhasebe.ResumeLayout(False)
        CType(GridControl4, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView4, ComponentModel.ISupportInitialize).EndInit()
        CType(muhchk, ComponentModel.ISupportInitialize).EndInit()
        CType(muhbttn, ComponentModel.ISupportInitialize).EndInit()
        tabCekSenet.ResumeLayout(False)
        CType(GridControl5, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView5, ComponentModel.ISupportInitialize).EndInit()
        CType(csnchk, ComponentModel.ISupportInitialize).EndInit()
        CType(csnbttn, ComponentModel.ISupportInitialize).EndInit()
        tabIrsaliye.ResumeLayout(False)
        CType(GridControl6, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView6, ComponentModel.ISupportInitialize).EndInit()
        CType(secirsislemtipi, ComponentModel.ISupportInitialize).EndInit()
        CType(irschk, ComponentModel.ISupportInitialize).EndInit()
        CType(irsbttn, ComponentModel.ISupportInitialize).EndInit()
        tabUretim.ResumeLayout(False)
        CType(GridControl7, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView7, ComponentModel.ISupportInitialize).EndInit()
        CType(securtislemtipi, ComponentModel.ISupportInitialize).EndInit()
        CType(urtchk, ComponentModel.ISupportInitialize).EndInit()
        CType(urtbttn, ComponentModel.ISupportInitialize).EndInit()
        tabSiparis.ResumeLayout(False)
        CType(GridControl9, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView9, ComponentModel.ISupportInitialize).EndInit()
        CType(secsipfisturu, ComponentModel.ISupportInitialize).EndInit()
        CType(secsipislemtipi, ComponentModel.ISupportInitialize).EndInit()
        CType(sipchk, ComponentModel.ISupportInitialize).EndInit()
        CType(sipbttn, ComponentModel.ISupportInitialize).EndInit()
        tabKasa.ResumeLayout(False)
        CType(GridControl10, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView10, ComponentModel.ISupportInitialize).EndInit()
        CType(kaschk, ComponentModel.ISupportInitialize).EndInit()
        CType(kasbttn, ComponentModel.ISupportInitialize).EndInit()
        CType(seckasislemtipi, ComponentModel.ISupportInitialize).EndInit()
        tabBanka.ResumeLayout(False)
        CType(GridControl11, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView11, ComponentModel.ISupportInitialize).EndInit()
        CType(banchk, ComponentModel.ISupportInitialize).EndInit()
        CType(bnkbttn, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
