Namespace ObredexPreview
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmPdf
        Inherits DevExpress.XtraEditors.XtraForm

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
            Me.lblBilgi = New DevExpress.XtraEditors.LabelControl()
            Me.btnAc = New DevExpress.XtraEditors.SimpleButton()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.colSAYFA = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colBOYUT = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelControl1.SuspendLayout()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'PanelControl1
            '
            Me.PanelControl1.Controls.Add(Me.lblBilgi)
            Me.PanelControl1.Controls.Add(Me.btnAc)
            Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
            Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
            Me.PanelControl1.Name = "PanelControl1"
            Me.PanelControl1.Size = New System.Drawing.Size(520, 48)
            Me.PanelControl1.TabIndex = 0
            '
            'lblBilgi
            '
            Me.lblBilgi.Location = New System.Drawing.Point(12, 17)
            Me.lblBilgi.Name = "lblBilgi"
            Me.lblBilgi.Size = New System.Drawing.Size(380, 13)
            Me.lblBilgi.TabIndex = 0
            '
            'btnAc
            '
            Me.btnAc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnAc.Location = New System.Drawing.Point(418, 10)
            Me.btnAc.Name = "btnAc"
            Me.btnAc.Size = New System.Drawing.Size(90, 28)
            Me.btnAc.TabIndex = 1
            Me.btnAc.Text = "Aç"
            '
            'GridControl1
            '
            Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridControl1.Location = New System.Drawing.Point(0, 48)
            Me.GridControl1.MainView = Me.GridView1
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(520, 352)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSAYFA, Me.colBOYUT})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'colSAYFA
            '
            Me.colSAYFA.Caption = "Sayfa"
            Me.colSAYFA.FieldName = "SAYFA"
            Me.colSAYFA.Name = "colSAYFA"
            Me.colSAYFA.Visible = True
            Me.colSAYFA.VisibleIndex = 0
            Me.colSAYFA.Width = 80
            '
            'colBOYUT
            '
            Me.colBOYUT.Caption = "Boyut"
            Me.colBOYUT.FieldName = "BOYUT"
            Me.colBOYUT.Name = "colBOYUT"
            Me.colBOYUT.Visible = True
            Me.colBOYUT.VisibleIndex = 1
            Me.colBOYUT.Width = 200
            '
            'FrmPdf
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(520, 400)
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.PanelControl1)
            Me.Name = "FrmPdf"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "PDF Önizleme"
            CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelControl1.ResumeLayout(False)
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

        Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
        Friend WithEvents lblBilgi As DevExpress.XtraEditors.LabelControl
        Friend WithEvents btnAc As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents colSAYFA As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colBOYUT As DevExpress.XtraGrid.Columns.GridColumn
    End Class
End Namespace
