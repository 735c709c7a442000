<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImports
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
        SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        XtraTabControl1.SuspendLayout()
        XtraTabPage1.SuspendLayout()
        XtraTabPage2.SuspendLayout()
        CType(GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' SpreadsheetControl1
        ' 
        SpreadsheetControl1.Dock = DockStyle.Fill
        SpreadsheetControl1.Location = New Point(0, 0)
        SpreadsheetControl1.Name = "SpreadsheetControl1"
        SpreadsheetControl1.Size = New Size(1246, 675)
        SpreadsheetControl1.TabIndex = 0
        SpreadsheetControl1.Text = "SpreadsheetControl1"
        ' 
        ' PanelControl1
        ' 
        PanelControl1.Controls.Add(SimpleButton2)
        PanelControl1.Controls.Add(SimpleButton1)
        PanelControl1.Dock = DockStyle.Top
        PanelControl1.Location = New Point(0, 0)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(1248, 61)
        PanelControl1.TabIndex = 1
        ' 
        ' SimpleButton1
        ' 
        SimpleButton1.Location = New Point(12, 12)
        SimpleButton1.Name = "SimpleButton1"
        SimpleButton1.Size = New Size(111, 33)
        SimpleButton1.TabIndex = 0
        SimpleButton1.Text = "Excel Dosyası Seç"
        ' 
        ' SimpleButton2
        ' 
        SimpleButton2.Location = New Point(129, 12)
        SimpleButton2.Name = "SimpleButton2"
        SimpleButton2.Size = New Size(111, 33)
        SimpleButton2.TabIndex = 1
        SimpleButton2.Text = "Aktar"
        ' 
        ' XtraTabControl1
        ' 
        XtraTabControl1.Dock = DockStyle.Fill
        XtraTabControl1.Location = New Point(0, 61)
        XtraTabControl1.Name = "XtraTabControl1"
        XtraTabControl1.SelectedTabPage = XtraTabPage1
        XtraTabControl1.Size = New Size(1248, 700)
        XtraTabControl1.TabIndex = 2
        XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {XtraTabPage1, XtraTabPage2})
        ' 
        ' XtraTabPage1
        ' 
        XtraTabPage1.Controls.Add(SpreadsheetControl1)
        XtraTabPage1.Name = "XtraTabPage1"
        XtraTabPage1.Size = New Size(1246, 675)
        XtraTabPage1.Text = "Excel"
        ' 
        ' XtraTabPage2
        ' 
        XtraTabPage2.Controls.Add(GridControl1)
        XtraTabPage2.Name = "XtraTabPage2"
        XtraTabPage2.Size = New Size(1246, 675)
        XtraTabPage2.Text = "Aktarılacak Satırlar"
        ' 
        ' GridControl1
        ' 
        GridControl1.Dock = DockStyle.Fill
        GridControl1.Location = New Point(0, 0)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(1246, 675)
        GridControl1.TabIndex = 0
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' 
        ' GridView1
        ' 
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsView.ShowGroupPanel = False
        ' 
        ' FrmImports
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1248, 761)
        Controls.Add(XtraTabControl1)
        Controls.Add(PanelControl1)
        Name = "FrmImports"
        StartPosition = FormStartPosition.CenterParent
        Text = "Dışarıdan Al"
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(XtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl1.ResumeLayout(False)
        XtraTabPage1.ResumeLayout(False)
        XtraTabPage2.ResumeLayout(False)
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
