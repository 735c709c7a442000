Namespace ObredexForms
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmKart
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
            Me.lblBaslik = New DevExpress.XtraEditors.LabelControl()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.colALAN = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colDEGER = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'lblBaslik
            '
            Me.lblBaslik.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
            Me.lblBaslik.Appearance.Options.UseFont = True
            Me.lblBaslik.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
            Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
            Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
            Me.lblBaslik.Name = "lblBaslik"
            Me.lblBaslik.Size = New System.Drawing.Size(584, 36)
            Me.lblBaslik.TabIndex = 0
            '
            'GridControl1
            '
            Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridControl1.Location = New System.Drawing.Point(0, 36)
            Me.GridControl1.MainView = Me.GridView1
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(584, 525)
            Me.GridControl1.TabIndex = 1
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colALAN, Me.colDEGER})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'colALAN
            '
            Me.colALAN.Caption = "Alan"
            Me.colALAN.FieldName = "ALAN"
            Me.colALAN.Name = "colALAN"
            Me.colALAN.Visible = True
            Me.colALAN.VisibleIndex = 0
            Me.colALAN.Width = 200
            '
            'colDEGER
            '
            Me.colDEGER.Caption = "Değer"
            Me.colDEGER.FieldName = "DEGER"
            Me.colDEGER.Name = "colDEGER"
            Me.colDEGER.Visible = True
            Me.colDEGER.VisibleIndex = 1
            Me.colDEGER.Width = 360
            '
            'FrmKart
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(584, 561)
            Me.Controls.Add(Me.GridControl1)
            Me.Controls.Add(Me.lblBaslik)
            Me.Name = "FrmKart"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

        Friend WithEvents lblBaslik As DevExpress.XtraEditors.LabelControl
        Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
        Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents colALAN As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colDEGER As DevExpress.XtraGrid.Columns.GridColumn
    End Class
End Namespace
