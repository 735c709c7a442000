<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLisansBilgisi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLisansBilgisi))
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager()
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGizlilik = New DevExpress.XtraEditors.LabelControl()
        Me.txtProgram = New DevExpress.XtraEditors.LabelControl()
        Me.txtVersion = New DevExpress.XtraEditors.LabelControl()
        Me.txtServer = New DevExpress.XtraEditors.LabelControl()
        Me.txtSirketAdi = New DevExpress.XtraEditors.LabelControl()
        Me.txtMasterAdi = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaUnvan = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaYetkili = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaTelefon = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLisansTipi = New DevExpress.XtraEditors.LabelControl()
        Me.txtLisansSayisi = New DevExpress.XtraEditors.LabelControl()
        Me.txtLisansAcilisTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.txtLisansBitisTarihi = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager1
        '
        Me.DocumentManager1.MdiParent = Me
        Me.DocumentManager1.View = Me.TabbedView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'TabbedView1
        '
        Me.TabbedView1.Appearance.BackColor = System.Drawing.Color.White
        Me.TabbedView1.Appearance.Options.UseBackColor = True
        Me.TabbedView1.BackgroundImage = CType(resources.GetObject("TabbedView1.BackgroundImage"), System.Drawing.Image)
        Me.TabbedView1.BackgroundImageLayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.BackColor = System.Drawing.Color.White
        Me.SeparatorControl1.Location = New System.Drawing.Point(12, 163)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(200, 23)
        Me.SeparatorControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(23, 151)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Program Bilgileri"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(23, 318)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Lisans Bilgileri"
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.BackColor = System.Drawing.Color.White
        Me.SeparatorControl2.Location = New System.Drawing.Point(12, 330)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Size = New System.Drawing.Size(262, 23)
        Me.SeparatorControl2.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(23, 185)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Program :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(23, 204)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Versiyon :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(24, 223)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Şirket Adı :"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(24, 242)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Master Adı :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(23, 359)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "Firma Ünvanı :"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(23, 378)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl9.TabIndex = 11
        Me.LabelControl9.Text = "Firma Yetkili :"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(23, 397)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl10.TabIndex = 12
        Me.LabelControl10.Text = "Firma Telefon :"
        '
        'txtGizlilik
        '
        Me.txtGizlilik.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGizlilik.Appearance.Font = New System.Drawing.Font("Tahoma", 7.25!)
        Me.txtGizlilik.Appearance.Options.UseBackColor = True
        Me.txtGizlilik.Appearance.Options.UseFont = True
        Me.txtGizlilik.Location = New System.Drawing.Point(12, 524)
        Me.txtGizlilik.Name = "txtGizlilik"
        Me.txtGizlilik.Size = New System.Drawing.Size(334, 12)
        Me.txtGizlilik.TabIndex = 85
        Me.txtGizlilik.Text = "© 2024 Obredex Tech Bilişim A.Ş. | Geleceği Planlıyoruz - Tüm Hakları Saklıdır."
        '
        'txtProgram
        '
        Me.txtProgram.Appearance.BackColor = System.Drawing.Color.White
        Me.txtProgram.Appearance.Options.UseBackColor = True
        Me.txtProgram.Location = New System.Drawing.Point(76, 185)
        Me.txtProgram.Name = "txtProgram"
        Me.txtProgram.Size = New System.Drawing.Size(0, 13)
        Me.txtProgram.TabIndex = 86
        '
        'txtVersion
        '
        Me.txtVersion.Appearance.BackColor = System.Drawing.Color.White
        Me.txtVersion.Appearance.Options.UseBackColor = True
        Me.txtVersion.Location = New System.Drawing.Point(77, 204)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(0, 13)
        Me.txtVersion.TabIndex = 87
        '
        'txtServer
        '
        Me.txtServer.Appearance.BackColor = System.Drawing.Color.White
        Me.txtServer.Appearance.Options.UseBackColor = True
        Me.txtServer.Location = New System.Drawing.Point(68, 223)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(0, 13)
        Me.txtServer.TabIndex = 88
        '
        'txtSirketAdi
        '
        Me.txtSirketAdi.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSirketAdi.Appearance.Options.UseBackColor = True
        Me.txtSirketAdi.Location = New System.Drawing.Point(82, 223)
        Me.txtSirketAdi.Name = "txtSirketAdi"
        Me.txtSirketAdi.Size = New System.Drawing.Size(0, 13)
        Me.txtSirketAdi.TabIndex = 89
        '
        'txtMasterAdi
        '
        Me.txtMasterAdi.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMasterAdi.Appearance.Options.UseBackColor = True
        Me.txtMasterAdi.Location = New System.Drawing.Point(85, 242)
        Me.txtMasterAdi.Name = "txtMasterAdi"
        Me.txtMasterAdi.Size = New System.Drawing.Size(0, 13)
        Me.txtMasterAdi.TabIndex = 90
        '
        'txtFirmaUnvan
        '
        Me.txtFirmaUnvan.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFirmaUnvan.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtFirmaUnvan.Appearance.Options.UseBackColor = True
        Me.txtFirmaUnvan.Appearance.Options.UseForeColor = True
        Me.txtFirmaUnvan.Location = New System.Drawing.Point(98, 359)
        Me.txtFirmaUnvan.Name = "txtFirmaUnvan"
        Me.txtFirmaUnvan.Size = New System.Drawing.Size(0, 13)
        Me.txtFirmaUnvan.TabIndex = 91
        '
        'txtFirmaYetkili
        '
        Me.txtFirmaYetkili.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFirmaYetkili.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtFirmaYetkili.Appearance.Options.UseBackColor = True
        Me.txtFirmaYetkili.Appearance.Options.UseForeColor = True
        Me.txtFirmaYetkili.Location = New System.Drawing.Point(92, 378)
        Me.txtFirmaYetkili.Name = "txtFirmaYetkili"
        Me.txtFirmaYetkili.Size = New System.Drawing.Size(0, 13)
        Me.txtFirmaYetkili.TabIndex = 92
        '
        'txtFirmaTelefon
        '
        Me.txtFirmaTelefon.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFirmaTelefon.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtFirmaTelefon.Appearance.Options.UseBackColor = True
        Me.txtFirmaTelefon.Appearance.Options.UseForeColor = True
        Me.txtFirmaTelefon.Location = New System.Drawing.Point(101, 397)
        Me.txtFirmaTelefon.Name = "txtFirmaTelefon"
        Me.txtFirmaTelefon.Size = New System.Drawing.Size(0, 13)
        Me.txtFirmaTelefon.TabIndex = 93
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(23, 416)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl11.TabIndex = 94
        Me.LabelControl11.Text = "Lisans Tipi :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(23, 435)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl12.TabIndex = 95
        Me.LabelControl12.Text = "Lisans Sayısı :"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.Location = New System.Drawing.Point(23, 474)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl13.TabIndex = 97
        Me.LabelControl13.Text = "Lisans Bitiş Tarihi :"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(23, 455)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl14.TabIndex = 96
        Me.LabelControl14.Text = "Lisans Açılış Tarihi :"
        '
        'txtLisansTipi
        '
        Me.txtLisansTipi.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLisansTipi.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtLisansTipi.Appearance.Options.UseBackColor = True
        Me.txtLisansTipi.Appearance.Options.UseForeColor = True
        Me.txtLisansTipi.Location = New System.Drawing.Point(81, 416)
        Me.txtLisansTipi.Name = "txtLisansTipi"
        Me.txtLisansTipi.Size = New System.Drawing.Size(0, 13)
        Me.txtLisansTipi.TabIndex = 98
        '
        'txtLisansSayisi
        '
        Me.txtLisansSayisi.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLisansSayisi.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtLisansSayisi.Appearance.Options.UseBackColor = True
        Me.txtLisansSayisi.Appearance.Options.UseForeColor = True
        Me.txtLisansSayisi.Location = New System.Drawing.Point(95, 436)
        Me.txtLisansSayisi.Name = "txtLisansSayisi"
        Me.txtLisansSayisi.Size = New System.Drawing.Size(0, 13)
        Me.txtLisansSayisi.TabIndex = 99
        '
        'txtLisansAcilisTarihi
        '
        Me.txtLisansAcilisTarihi.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLisansAcilisTarihi.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtLisansAcilisTarihi.Appearance.Options.UseBackColor = True
        Me.txtLisansAcilisTarihi.Appearance.Options.UseForeColor = True
        Me.txtLisansAcilisTarihi.Location = New System.Drawing.Point(120, 455)
        Me.txtLisansAcilisTarihi.Name = "txtLisansAcilisTarihi"
        Me.txtLisansAcilisTarihi.Size = New System.Drawing.Size(0, 13)
        Me.txtLisansAcilisTarihi.TabIndex = 100
        '
        'txtLisansBitisTarihi
        '
        Me.txtLisansBitisTarihi.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLisansBitisTarihi.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtLisansBitisTarihi.Appearance.Options.UseBackColor = True
        Me.txtLisansBitisTarihi.Appearance.Options.UseForeColor = True
        Me.txtLisansBitisTarihi.Location = New System.Drawing.Point(116, 474)
        Me.txtLisansBitisTarihi.Name = "txtLisansBitisTarihi"
        Me.txtLisansBitisTarihi.Size = New System.Drawing.Size(0, 13)
        Me.txtLisansBitisTarihi.TabIndex = 101
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelControl3.Location = New System.Drawing.Point(23, 493)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(218, 13)
        Me.LabelControl3.TabIndex = 102
        Me.LabelControl3.Text = "Lisans Listesini Görüntülemek İçin Tıklayınız ..."
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton1.Appearance.BorderColor = System.Drawing.Color.White
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseBorderColor = True
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(376, 563)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 103
        '
        'FrmLisansBilgisi
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(473, 559)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtLisansBitisTarihi)
        Me.Controls.Add(Me.txtLisansAcilisTarihi)
        Me.Controls.Add(Me.txtLisansSayisi)
        Me.Controls.Add(Me.txtLisansTipi)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtFirmaTelefon)
        Me.Controls.Add(Me.txtFirmaYetkili)
        Me.Controls.Add(Me.txtFirmaUnvan)
        Me.Controls.Add(Me.txtMasterAdi)
        Me.Controls.Add(Me.txtSirketAdi)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.txtVersion)
        Me.Controls.Add(Me.txtProgram)
        Me.Controls.Add(Me.txtGizlilik)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.SeparatorControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SeparatorControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Image = CType(resources.GetObject("FrmLisansBilgisi.IconOptions.Image"), System.Drawing.Image)
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.Name = "FrmLisansBilgisi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans Bilgisi"
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGizlilik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMasterAdi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSirketAdi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtServer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProgram As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirmaTelefon As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirmaYetkili As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirmaUnvan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLisansBitisTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLisansAcilisTarihi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLisansSayisi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLisansTipi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
