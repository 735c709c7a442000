<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeriBarkodGiris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSeriBarkodGiris))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBarKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.chkSatir = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMiktar = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtBarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSatir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtBarKod)
        Me.GroupControl1.Controls.Add(Me.txtMiktar)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(577, 167)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Ürün Bilgisi"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 102)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(123, 48)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Barkod"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(108, 48)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Miktar"
        '
        'txtBarKod
        '
        Me.txtBarKod.EditValue = ""
        Me.txtBarKod.Location = New System.Drawing.Point(150, 99)
        Me.txtBarKod.Name = "txtBarKod"
        Me.txtBarKod.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 30.0!)
        Me.txtBarKod.Properties.Appearance.Options.UseFont = True
        Me.txtBarKod.Properties.NullValuePrompt = "Lütfen Barkod Okutunuz ..."
        Me.txtBarKod.Size = New System.Drawing.Size(414, 56)
        Me.txtBarKod.TabIndex = 0
        '
        'txtMiktar
        '
        Me.txtMiktar.EditValue = ""
        Me.txtMiktar.EnterMoveNextControl = True
        Me.txtMiktar.Location = New System.Drawing.Point(150, 30)
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 30.0!)
        Me.txtMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtMiktar.Properties.NullText = "0,00"
        Me.txtMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtMiktar.Size = New System.Drawing.Size(414, 56)
        Me.txtMiktar.TabIndex = 0
        '
        'chkSatir
        '
        Me.chkSatir.EditValue = True
        Me.chkSatir.Location = New System.Drawing.Point(24, 196)
        Me.chkSatir.Name = "chkSatir"
        Me.chkSatir.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 25.0!)
        Me.chkSatir.Properties.Appearance.Options.UseFont = True
        Me.chkSatir.Properties.Caption = "Satırda Birleştir"
        Me.chkSatir.Size = New System.Drawing.Size(247, 44)
        Me.chkSatir.TabIndex = 1
        '
        'chkMiktar
        '
        Me.chkMiktar.Location = New System.Drawing.Point(24, 246)
        Me.chkMiktar.Name = "chkMiktar"
        Me.chkMiktar.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 25.0!)
        Me.chkMiktar.Properties.Appearance.Options.UseFont = True
        Me.chkMiktar.Properties.Caption = "Miktarı Sıfırla"
        Me.chkMiktar.Size = New System.Drawing.Size(247, 44)
        Me.chkMiktar.TabIndex = 1
        '
        'FrmSeriBarkodGiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 313)
        Me.Controls.Add(Me.chkMiktar)
        Me.Controls.Add(Me.chkSatir)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmSeriBarkodGiris.IconOptions.Image"), System.Drawing.Image)
        Me.LookAndFeel.TouchScaleFactor = 10!
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSeriBarkodGiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seri Barkod Giriş"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtBarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSatir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBarKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMiktar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSatir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMiktar As DevExpress.XtraEditors.CheckEdit
End Class
