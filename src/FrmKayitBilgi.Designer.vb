<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKayitBilgi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKayitBilgi))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtOlusKulAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOlusKulKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtOlusTar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtGunKulAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGünKulKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtGünTar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtOlusKulAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOlusKulKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOlusTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtGunKulAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGünKulKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGünTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtOlusKulAdi)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtOlusKulKod)
        Me.GroupControl1.Controls.Add(Me.txtOlusTar)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(484, 158)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Oluşturma Bilgileri"
        '
        'txtOlusKulAdi
        '
        Me.txtOlusKulAdi.Enabled = False
        Me.txtOlusKulAdi.Location = New System.Drawing.Point(113, 103)
        Me.txtOlusKulAdi.Name = "txtOlusKulAdi"
        Me.txtOlusKulAdi.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtOlusKulAdi.Properties.Appearance.Options.UseBackColor = True
        Me.txtOlusKulAdi.Properties.ReadOnly = True
        Me.txtOlusKulAdi.Size = New System.Drawing.Size(231, 20)
        Me.txtOlusKulAdi.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(43, 106)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Kullanıcı Adı"
        '
        'txtOlusKulKod
        '
        Me.txtOlusKulKod.Enabled = False
        Me.txtOlusKulKod.Location = New System.Drawing.Point(113, 72)
        Me.txtOlusKulKod.Name = "txtOlusKulKod"
        Me.txtOlusKulKod.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtOlusKulKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtOlusKulKod.Properties.ReadOnly = True
        Me.txtOlusKulKod.Size = New System.Drawing.Size(169, 20)
        Me.txtOlusKulKod.TabIndex = 3
        '
        'txtOlusTar
        '
        Me.txtOlusTar.Enabled = False
        Me.txtOlusTar.Location = New System.Drawing.Point(113, 43)
        Me.txtOlusTar.Name = "txtOlusTar"
        Me.txtOlusTar.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtOlusTar.Properties.Appearance.Options.UseBackColor = True
        Me.txtOlusTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtOlusTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtOlusTar.Properties.ReadOnly = True
        Me.txtOlusTar.Size = New System.Drawing.Size(169, 20)
        Me.txtOlusTar.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(43, 75)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Kullanıcı Kodu"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(43, 46)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Zaman"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtGunKulAdi)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtGünKulKod)
        Me.GroupControl2.Controls.Add(Me.txtGünTar)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 158)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(484, 155)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Güncelleme Bilgileri"
        '
        'txtGunKulAdi
        '
        Me.txtGunKulAdi.Enabled = False
        Me.txtGunKulAdi.Location = New System.Drawing.Point(113, 106)
        Me.txtGunKulAdi.Name = "txtGunKulAdi"
        Me.txtGunKulAdi.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtGunKulAdi.Properties.Appearance.Options.UseBackColor = True
        Me.txtGunKulAdi.Properties.ReadOnly = True
        Me.txtGunKulAdi.Size = New System.Drawing.Size(231, 20)
        Me.txtGunKulAdi.TabIndex = 13
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(35, 109)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Kullanıcı Adı"
        '
        'txtGünKulKod
        '
        Me.txtGünKulKod.Enabled = False
        Me.txtGünKulKod.Location = New System.Drawing.Point(113, 76)
        Me.txtGünKulKod.Name = "txtGünKulKod"
        Me.txtGünKulKod.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtGünKulKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtGünKulKod.Properties.ReadOnly = True
        Me.txtGünKulKod.Size = New System.Drawing.Size(169, 20)
        Me.txtGünKulKod.TabIndex = 10
        '
        'txtGünTar
        '
        Me.txtGünTar.Enabled = False
        Me.txtGünTar.Location = New System.Drawing.Point(113, 47)
        Me.txtGünTar.Name = "txtGünTar"
        Me.txtGünTar.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtGünTar.Properties.Appearance.Options.UseBackColor = True
        Me.txtGünTar.Properties.DisplayFormat.FormatString = "g"
        Me.txtGünTar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtGünTar.Properties.ReadOnly = True
        Me.txtGünTar.Size = New System.Drawing.Size(169, 20)
        Me.txtGünTar.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(35, 79)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Kullanıcı Kodu"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(35, 50)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl6.TabIndex = 7
        Me.LabelControl6.Text = "Zaman"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKapat})
        Me.BarManager1.MaxItemId = 1
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(484, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 313)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(484, 22)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 313)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(484, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 313)
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKapat)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.Hidden = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'btnKapat
        '
        Me.btnKapat.Id = 0
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'FrmKayitBilgi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 335)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmKayitBilgi.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmKayitBilgi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kayıt Bilgisi"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtOlusKulAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOlusKulKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOlusTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtGunKulAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGünKulKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGünTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtOlusKulAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOlusKulKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOlusTar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtGunKulAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGünKulKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGünTar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
