<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgirlikHesaplama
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
        Dim Label8 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAgirlikHesaplama))
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.grpSonuc = New DevExpress.XtraEditors.GroupControl()
        Me.agirlik2 = New System.Windows.Forms.TextBox()
        Me.agirlik = New System.Windows.Forms.TextBox()
        Me.grpMalzeme = New DevExpress.XtraEditors.GroupControl()
        Me.txtmiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzkutle = New DevExpress.XtraEditors.TextEdit()
        Me.txtSekil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtmateryal = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.grpEbat = New DevExpress.XtraEditors.GroupControl()
        Me.ebat12 = New System.Windows.Forms.Label()
        Me.ebat02 = New System.Windows.Forms.Label()
        Me.mm3 = New System.Windows.Forms.Label()
        Me.ebat0 = New System.Windows.Forms.TextBox()
        Me.ebat3 = New System.Windows.Forms.TextBox()
        Me.mm0 = New System.Windows.Forms.Label()
        Me.mm2 = New System.Windows.Forms.Label()
        Me.ebat1 = New System.Windows.Forms.TextBox()
        Me.ebat32 = New System.Windows.Forms.Label()
        Me.mm1 = New System.Windows.Forms.Label()
        Me.ebat2 = New System.Windows.Forms.TextBox()
        Me.ebat21 = New System.Windows.Forms.Label()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Label8 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSonuc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSonuc.SuspendLayout()
        CType(Me.grpMalzeme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMalzeme.SuspendLayout()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkutle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSekil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmateryal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEbat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEbat.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(218, 64)
        Label8.Name = "label8"
        Label8.Size = New System.Drawing.Size(18, 13)
        Label8.TabIndex = 5
        Label8.Text = "kg"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label11.Location = New System.Drawing.Point(7, 37)
        Label11.Name = "label11"
        Label11.Size = New System.Drawing.Size(60, 13)
        Label11.TabIndex = 0
        Label11.Text = "Birim Ağırlık"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(218, 38)
        Label9.Name = "label9"
        Label9.Size = New System.Drawing.Size(18, 13)
        Label9.TabIndex = 2
        Label9.Text = "kg"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label10.Location = New System.Drawing.Point(7, 63)
        Label10.Name = "label10"
        Label10.Size = New System.Drawing.Size(72, 13)
        Label10.TabIndex = 3
        Label10.Text = "Toplam Ağırlık"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureEdit1.EditValue = My.Resources.Resources.Agirlik128
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(483, 129)
        Me.PictureEdit1.TabIndex = 3
        '
        'grpSonuc
        '
        Me.grpSonuc.Controls.Add(Label8)
        Me.grpSonuc.Controls.Add(Label11)
        Me.grpSonuc.Controls.Add(Label9)
        Me.grpSonuc.Controls.Add(Me.agirlik2)
        Me.grpSonuc.Controls.Add(Me.agirlik)
        Me.grpSonuc.Controls.Add(Label10)
        Me.grpSonuc.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpSonuc.Location = New System.Drawing.Point(18, 427)
        Me.grpSonuc.Name = "grpSonuc"
        Me.grpSonuc.Size = New System.Drawing.Size(450, 100)
        Me.grpSonuc.TabIndex = 2
        Me.grpSonuc.Text = "Sonuçlar"
        '
        'agirlik2
        '
        Me.agirlik2.Location = New System.Drawing.Point(87, 33)
        Me.agirlik2.Name = "agirlik2"
        Me.agirlik2.ReadOnly = True
        Me.agirlik2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.agirlik2.Size = New System.Drawing.Size(125, 21)
        Me.agirlik2.TabIndex = 0
        '
        'agirlik
        '
        Me.agirlik.Location = New System.Drawing.Point(87, 60)
        Me.agirlik.Name = "agirlik"
        Me.agirlik.ReadOnly = True
        Me.agirlik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.agirlik.Size = New System.Drawing.Size(125, 21)
        Me.agirlik.TabIndex = 1
        '
        'grpMalzeme
        '
        Me.grpMalzeme.Controls.Add(Me.txtmiktar)
        Me.grpMalzeme.Controls.Add(Me.LabelControl14)
        Me.grpMalzeme.Controls.Add(Me.txtOzkutle)
        Me.grpMalzeme.Controls.Add(Me.txtSekil)
        Me.grpMalzeme.Controls.Add(Me.txtmateryal)
        Me.grpMalzeme.Controls.Add(Me.LabelControl18)
        Me.grpMalzeme.Controls.Add(Me.LabelControl20)
        Me.grpMalzeme.Controls.Add(Me.LabelControl17)
        Me.grpMalzeme.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpMalzeme.Location = New System.Drawing.Point(16, 168)
        Me.grpMalzeme.Name = "grpMalzeme"
        Me.grpMalzeme.Size = New System.Drawing.Size(452, 138)
        Me.grpMalzeme.TabIndex = 0
        Me.grpMalzeme.Text = "Malzeme"
        '
        'txtmiktar
        '
        Me.txtmiktar.EnterMoveNextControl = True
        Me.txtmiktar.Location = New System.Drawing.Point(89, 107)
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtmiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.Mask.EditMask = "n2"
        Me.txtmiktar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtmiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtmiktar.Properties.NullText = "1,00"
        Me.txtmiktar.Size = New System.Drawing.Size(76, 20)
        Me.txtmiktar.TabIndex = 3
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(12, 110)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl14.TabIndex = 7
        Me.LabelControl14.Text = "Miktar"
        '
        'txtOzkutle
        '
        Me.txtOzkutle.EnterMoveNextControl = True
        Me.txtOzkutle.Location = New System.Drawing.Point(90, 55)
        Me.txtOzkutle.Name = "txtOzkutle"
        Me.txtOzkutle.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOzkutle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtOzkutle.Properties.DisplayFormat.FormatString = "n2"
        Me.txtOzkutle.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOzkutle.Properties.EditFormat.FormatString = "n2"
        Me.txtOzkutle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOzkutle.Properties.Mask.EditMask = "n2"
        Me.txtOzkutle.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOzkutle.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOzkutle.Properties.NullText = "0,00"
        Me.txtOzkutle.Size = New System.Drawing.Size(75, 20)
        Me.txtOzkutle.TabIndex = 1
        '
        'txtSekil
        '
        Me.txtSekil.EnterMoveNextControl = True
        Me.txtSekil.Location = New System.Drawing.Point(90, 81)
        Me.txtSekil.Name = "txtSekil"
        Me.txtSekil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSekil.Properties.Items.AddRange(New Object() {"Yuvarlak", "Kare/Dikdörtgen Demirler", "Altı Köşe", "Boru", "Levha - Sac", "Kare/Dikdörtgen Profiller"})
        Me.txtSekil.Properties.NullValuePrompt = "Lütfen Ürün Şekli Seçiniz ..."
        Me.txtSekil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtSekil.Size = New System.Drawing.Size(196, 20)
        Me.txtSekil.TabIndex = 2
        '
        'txtmateryal
        '
        Me.txtmateryal.EnterMoveNextControl = True
        Me.txtmateryal.Location = New System.Drawing.Point(90, 29)
        Me.txtmateryal.Name = "txtmateryal"
        Me.txtmateryal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtmateryal.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("alloy", "Seçim Yapınız ...", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("density2", "density", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.txtmateryal.Properties.DisplayMember = "alloy"
        Me.txtmateryal.Properties.NullText = ""
        Me.txtmateryal.Properties.NullValuePrompt = "Materyal Seçimi Yapınız ..."
        Me.txtmateryal.Properties.ValueMember = "alloy"
        Me.txtmateryal.Size = New System.Drawing.Size(196, 20)
        Me.txtmateryal.TabIndex = 0
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(12, 84)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl18.TabIndex = 6
        Me.LabelControl18.Text = "Şekli"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl20.TabIndex = 5
        Me.LabelControl20.Text = "Öz Kütle"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl17.TabIndex = 4
        Me.LabelControl17.Text = "Materyal"
        '
        'grpEbat
        '
        Me.grpEbat.Controls.Add(Me.ebat12)
        Me.grpEbat.Controls.Add(Me.ebat02)
        Me.grpEbat.Controls.Add(Me.mm3)
        Me.grpEbat.Controls.Add(Me.ebat0)
        Me.grpEbat.Controls.Add(Me.ebat3)
        Me.grpEbat.Controls.Add(Me.mm0)
        Me.grpEbat.Controls.Add(Me.mm2)
        Me.grpEbat.Controls.Add(Me.ebat1)
        Me.grpEbat.Controls.Add(Me.ebat32)
        Me.grpEbat.Controls.Add(Me.mm1)
        Me.grpEbat.Controls.Add(Me.ebat2)
        Me.grpEbat.Controls.Add(Me.ebat21)
        Me.grpEbat.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpEbat.Location = New System.Drawing.Point(16, 316)
        Me.grpEbat.Name = "grpEbat"
        Me.grpEbat.Size = New System.Drawing.Size(452, 100)
        Me.grpEbat.TabIndex = 1
        Me.grpEbat.Text = "Ebatlar"
        '
        'ebat12
        '
        Me.ebat12.AutoSize = True
        Me.ebat12.Location = New System.Drawing.Point(9, 63)
        Me.ebat12.Name = "ebat12"
        Me.ebat12.Size = New System.Drawing.Size(0, 13)
        Me.ebat12.TabIndex = 13
        '
        'ebat02
        '
        Me.ebat02.AutoSize = True
        Me.ebat02.Location = New System.Drawing.Point(9, 37)
        Me.ebat02.Name = "ebat02"
        Me.ebat02.Size = New System.Drawing.Size(0, 13)
        Me.ebat02.TabIndex = 12
        '
        'mm3
        '
        Me.mm3.AutoSize = True
        Me.mm3.Location = New System.Drawing.Point(367, 64)
        Me.mm3.Name = "mm3"
        Me.mm3.Size = New System.Drawing.Size(23, 13)
        Me.mm3.TabIndex = 11
        Me.mm3.Text = "mm"
        Me.mm3.Visible = False
        '
        'ebat0
        '
        Me.ebat0.Location = New System.Drawing.Point(90, 34)
        Me.ebat0.Name = "ebat0"
        Me.ebat0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ebat0.Size = New System.Drawing.Size(75, 21)
        Me.ebat0.TabIndex = 0
        Me.ebat0.Visible = False
        '
        'ebat3
        '
        Me.ebat3.Location = New System.Drawing.Point(289, 60)
        Me.ebat3.Name = "ebat3"
        Me.ebat3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ebat3.Size = New System.Drawing.Size(75, 21)
        Me.ebat3.TabIndex = 3
        Me.ebat3.Visible = False
        '
        'mm0
        '
        Me.mm0.AutoSize = True
        Me.mm0.Location = New System.Drawing.Point(168, 38)
        Me.mm0.Name = "mm0"
        Me.mm0.Size = New System.Drawing.Size(23, 13)
        Me.mm0.TabIndex = 2
        Me.mm0.Text = "mm"
        Me.mm0.Visible = False
        '
        'mm2
        '
        Me.mm2.AutoSize = True
        Me.mm2.Location = New System.Drawing.Point(367, 38)
        Me.mm2.Name = "mm2"
        Me.mm2.Size = New System.Drawing.Size(23, 13)
        Me.mm2.TabIndex = 8
        Me.mm2.Text = "mm"
        Me.mm2.Visible = False
        '
        'ebat1
        '
        Me.ebat1.Location = New System.Drawing.Point(90, 60)
        Me.ebat1.Name = "ebat1"
        Me.ebat1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ebat1.Size = New System.Drawing.Size(75, 21)
        Me.ebat1.TabIndex = 1
        Me.ebat1.Visible = False
        '
        'ebat32
        '
        Me.ebat32.AutoSize = True
        Me.ebat32.Location = New System.Drawing.Point(199, 64)
        Me.ebat32.Name = "ebat32"
        Me.ebat32.Size = New System.Drawing.Size(0, 13)
        Me.ebat32.TabIndex = 9
        '
        'mm1
        '
        Me.mm1.AutoSize = True
        Me.mm1.Location = New System.Drawing.Point(168, 64)
        Me.mm1.Name = "mm1"
        Me.mm1.Size = New System.Drawing.Size(23, 13)
        Me.mm1.TabIndex = 5
        Me.mm1.Text = "mm"
        Me.mm1.Visible = False
        '
        'ebat2
        '
        Me.ebat2.Location = New System.Drawing.Point(289, 34)
        Me.ebat2.Name = "ebat2"
        Me.ebat2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ebat2.Size = New System.Drawing.Size(75, 21)
        Me.ebat2.TabIndex = 2
        Me.ebat2.Visible = False
        '
        'ebat21
        '
        Me.ebat21.AutoSize = True
        Me.ebat21.Location = New System.Drawing.Point(199, 38)
        Me.ebat21.Name = "ebat21"
        Me.ebat21.Size = New System.Drawing.Size(0, 13)
        Me.ebat21.TabIndex = 6
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(371, 135)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(97, 27)
        Me.SimpleButton1.TabIndex = 8
        Me.SimpleButton1.Text = "Materyal Ekle"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(265, 106)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 9
        Me.SimpleButton2.Text = "SimpleButton2"
        '
        'FrmAgirlikHesaplama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton2
        Me.ClientSize = New System.Drawing.Size(483, 553)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.grpSonuc)
        Me.Controls.Add(Me.grpMalzeme)
        Me.Controls.Add(Me.grpEbat)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.SimpleButton2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.LargeImage = CType(resources.GetObject("FrmAgirlikHesaplama.IconOptions.LargeImage"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.Name = "FrmAgirlikHesaplama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ağırlık Hesaplama"
        Me.TopMost = True
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSonuc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSonuc.ResumeLayout(False)
        Me.grpSonuc.PerformLayout()
        CType(Me.grpMalzeme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMalzeme.ResumeLayout(False)
        Me.grpMalzeme.PerformLayout()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkutle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSekil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmateryal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEbat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEbat.ResumeLayout(False)
        Me.grpEbat.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grpSonuc As DevExpress.XtraEditors.GroupControl
    Private WithEvents agirlik2 As System.Windows.Forms.TextBox
    Private WithEvents agirlik As System.Windows.Forms.TextBox
    Friend WithEvents grpMalzeme As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtOzkutle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSekil As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtmateryal As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpEbat As DevExpress.XtraEditors.GroupControl
    Private WithEvents ebat12 As System.Windows.Forms.Label
    Private WithEvents ebat02 As System.Windows.Forms.Label
    Private WithEvents mm3 As System.Windows.Forms.Label
    Private WithEvents ebat0 As System.Windows.Forms.TextBox
    Private WithEvents ebat3 As System.Windows.Forms.TextBox
    Private WithEvents mm0 As System.Windows.Forms.Label
    Private WithEvents mm2 As System.Windows.Forms.Label
    Private WithEvents ebat1 As System.Windows.Forms.TextBox
    Private WithEvents ebat32 As System.Windows.Forms.Label
    Private WithEvents mm1 As System.Windows.Forms.Label
    Private WithEvents ebat2 As System.Windows.Forms.TextBox
    Private WithEvents ebat21 As System.Windows.Forms.Label
    Friend WithEvents txtmiktar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
