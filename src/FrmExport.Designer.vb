<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExport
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExport))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BunifuElipse1 = New ns1.BunifuElipse(Me.components)
        Me.ımageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.txtExExcel = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtDosyaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtYol = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtExWord = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.BunifuElipse2 = New ns1.BunifuElipse(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.cmbExportMode = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ımageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExExcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDosyaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExWord.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExportMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Calibri", 10.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(20, 75)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 17)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Dosya Yolu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 23.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(17, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(127, 35)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Dışa Ver"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl1.LineColor = System.Drawing.Color.Maroon
        Me.SeparatorControl1.Location = New System.Drawing.Point(4, 57)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(1308, 8)
        Me.SeparatorControl1.TabIndex = 5
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton3.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        Me.SimpleButton3.Appearance.BorderColor = System.Drawing.Color.White
        Me.SimpleButton3.Appearance.Options.UseBackColor = True
        Me.SimpleButton3.Appearance.Options.UseBorderColor = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton3.Location = New System.Drawing.Point(545, 3)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(45, 36)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "X"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Calibri", 10.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(20, 138)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 17)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Dosya  Adı"
        '
        'BunifuElipse1
        '
        Me.BunifuElipse1.ElipseRadius = 5
        Me.BunifuElipse1.TargetControl = Me
        '
        'ımageCollection1
        '
        Me.ımageCollection1.ImageStream = CType(resources.GetObject("ımageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ımageCollection1.Images.SetKeyName(0, "exporttoxls_16x16.png")
        Me.ımageCollection1.Images.SetKeyName(1, "exporttoxlsx_16x16.png")
        Me.ımageCollection1.Images.SetKeyName(2, "exporttodoc_16x16.png")
        Me.ımageCollection1.Images.SetKeyName(3, "exporttodocx_16x16.png")
        '
        'txtExExcel
        '
        Me.txtExExcel.EditValue = "xls"
        Me.txtExExcel.EnterMoveNextControl = True
        Me.txtExExcel.Location = New System.Drawing.Point(159, 228)
        Me.txtExExcel.Name = "txtExExcel"
        Me.txtExExcel.Properties.AutoHeight = False
        Me.txtExExcel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtExExcel.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("xls", "xls", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("xlsx", "xlsx", 1)})
        Me.txtExExcel.Properties.LargeImages = Me.ımageCollection1
        Me.txtExExcel.Properties.SmallImages = Me.ımageCollection1
        Me.txtExExcel.Size = New System.Drawing.Size(135, 25)
        Me.txtExExcel.TabIndex = 7
        '
        'txtDosyaAdi
        '
        Me.txtDosyaAdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDosyaAdi.EnterMoveNextControl = True
        Me.txtDosyaAdi.Location = New System.Drawing.Point(17, 159)
        Me.txtDosyaAdi.Name = "txtDosyaAdi"
        Me.txtDosyaAdi.Properties.AutoHeight = False
        Me.txtDosyaAdi.Size = New System.Drawing.Size(561, 32)
        Me.txtDosyaAdi.TabIndex = 6
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton5.ImageOptions.Image = My.Resources.Resources.exportCsv48
        Me.SimpleButton5.Location = New System.Drawing.Point(442, 257)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(135, 63)
        Me.SimpleButton5.TabIndex = 2
        Me.SimpleButton5.Text = "CSV"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.ImageOptions.Image = My.Resources.Resources.exportPdf48
        Me.SimpleButton4.Location = New System.Drawing.Point(300, 257)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(136, 63)
        Me.SimpleButton4.TabIndex = 2
        Me.SimpleButton4.Text = "Pdf"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.ImageOptions.Image = My.Resources.Resources.exportWord48
        Me.SimpleButton2.Location = New System.Drawing.Point(158, 257)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(136, 63)
        Me.SimpleButton2.TabIndex = 2
        Me.SimpleButton2.Text = "Word"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = My.Resources.Resources.exportExcel48
        Me.SimpleButton1.Location = New System.Drawing.Point(17, 257)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(135, 63)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "Excel"
        '
        'txtYol
        '
        Me.txtYol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtYol.EnterMoveNextControl = True
        Me.txtYol.Location = New System.Drawing.Point(17, 96)
        Me.txtYol.Name = "txtYol"
        Me.txtYol.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtYol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtYol.Size = New System.Drawing.Size(560, 32)
        Me.txtYol.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(19, 43)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(152, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "OBREDEX Tech Dışarı Aktarma Aracı"
        '
        'txtExWord
        '
        Me.txtExWord.EditValue = "doc"
        Me.txtExWord.EnterMoveNextControl = True
        Me.txtExWord.Location = New System.Drawing.Point(300, 228)
        Me.txtExWord.Name = "txtExWord"
        Me.txtExWord.Properties.AutoHeight = False
        Me.txtExWord.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtExWord.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("doc", "doc", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("docx", "docx", 3)})
        Me.txtExWord.Properties.LargeImages = Me.ımageCollection1
        Me.txtExWord.Properties.SmallImages = Me.ımageCollection1
        Me.txtExWord.Size = New System.Drawing.Size(136, 25)
        Me.txtExWord.TabIndex = 7
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmbExportMode)
        Me.PanelControl1.Controls.Add(Me.RadioGroup1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtYol)
        Me.PanelControl1.Controls.Add(Me.txtExWord)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtExExcel)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtDosyaAdi)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.SeparatorControl1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton3)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton5)
        Me.PanelControl1.Controls.Add(Me.SimpleButton4)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(594, 331)
        Me.PanelControl1.TabIndex = 9
        '
        'RadioGroup1
        '
        Me.RadioGroup1.EditValue = 0
        Me.RadioGroup1.Location = New System.Drawing.Point(17, 197)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Windows İle Aç"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "OBREDEX Tech ERP İle Aç")})
        Me.RadioGroup1.Size = New System.Drawing.Size(561, 25)
        Me.RadioGroup1.TabIndex = 10
        '
        'BunifuElipse2
        '
        Me.BunifuElipse2.ElipseRadius = 5
        Me.BunifuElipse2.TargetControl = Me.PanelControl1
        '
        'cmbExportMode
        '
        Me.cmbExportMode.Location = New System.Drawing.Point(17, 228)
        Me.cmbExportMode.Name = "cmbExportMode"
        Me.cmbExportMode.Properties.AutoHeight = False
        Me.cmbExportMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExportMode.Properties.Items.AddRange(New Object() {"Veri", "Metin"})
        Me.cmbExportMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbExportMode.Size = New System.Drawing.Size(135, 25)
        Me.cmbExportMode.TabIndex = 12
        '
        'FrmExport
        '
        Me.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton3
        Me.ClientSize = New System.Drawing.Size(604, 343)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dışa Ver"
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ımageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExExcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDosyaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExWord.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbExportMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtYol As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtDosyaAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BunifuElipse1 As ns1.BunifuElipse
    Friend WithEvents txtExExcel As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ımageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtExWord As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BunifuElipse2 As ns1.BunifuElipse
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents cmbExportMode As DevExpress.XtraEditors.ComboBoxEdit
End Class
