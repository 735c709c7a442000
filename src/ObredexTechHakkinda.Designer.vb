<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ObredexTechHakkinda
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.BunifuImageButton8 = New ns1.BunifuImageButton()
        Me.BunifuImageButton9 = New ns1.BunifuImageButton()
        Me.BunifuImageButton10 = New ns1.BunifuImageButton()
        Me.BunifuImageButton11 = New ns1.BunifuImageButton()
        Me.BunifuImageButton12 = New ns1.BunifuImageButton()
        Me.BunifuImageButton13 = New ns1.BunifuImageButton()
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BunifuImageButton8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BunifuImageButton9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BunifuImageButton10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BunifuImageButton11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BunifuImageButton12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BunifuImageButton13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager1
        '
        Me.DocumentManager1.MdiParent = Me
        Me.DocumentManager1.View = Me.TabbedView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'BunifuImageButton8
        '
        Me.BunifuImageButton8.BackColor = System.Drawing.Color.White
        Me.BunifuImageButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuImageButton8.Image = Global.AllaRex.My.Resources.Resources.twitter_96px
        Me.BunifuImageButton8.ImageActive = Nothing
        Me.BunifuImageButton8.Location = New System.Drawing.Point(246, 472)
        Me.BunifuImageButton8.Name = "BunifuImageButton8"
        Me.BunifuImageButton8.Size = New System.Drawing.Size(34, 28)
        Me.BunifuImageButton8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BunifuImageButton8.TabIndex = 43
        Me.BunifuImageButton8.TabStop = False
        Me.BunifuImageButton8.Zoom = 10
        '
        'BunifuImageButton9
        '
        Me.BunifuImageButton9.BackColor = System.Drawing.Color.White
        Me.BunifuImageButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuImageButton9.Image = Global.AllaRex.My.Resources.Resources.website_96px
        Me.BunifuImageButton9.ImageActive = Nothing
        Me.BunifuImageButton9.Location = New System.Drawing.Point(126, 472)
        Me.BunifuImageButton9.Name = "BunifuImageButton9"
        Me.BunifuImageButton9.Size = New System.Drawing.Size(34, 28)
        Me.BunifuImageButton9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BunifuImageButton9.TabIndex = 40
        Me.BunifuImageButton9.TabStop = False
        Me.BunifuImageButton9.Zoom = 10
        '
        'BunifuImageButton10
        '
        Me.BunifuImageButton10.BackColor = System.Drawing.Color.White
        Me.BunifuImageButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuImageButton10.Image = Global.AllaRex.My.Resources.Resources.youtube_96px
        Me.BunifuImageButton10.ImageActive = Nothing
        Me.BunifuImageButton10.Location = New System.Drawing.Point(326, 472)
        Me.BunifuImageButton10.Name = "BunifuImageButton10"
        Me.BunifuImageButton10.Size = New System.Drawing.Size(34, 28)
        Me.BunifuImageButton10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BunifuImageButton10.TabIndex = 45
        Me.BunifuImageButton10.TabStop = False
        Me.BunifuImageButton10.Zoom = 10
        '
        'BunifuImageButton11
        '
        Me.BunifuImageButton11.BackColor = System.Drawing.Color.White
        Me.BunifuImageButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuImageButton11.Image = Global.AllaRex.My.Resources.Resources.linkedin_96px
        Me.BunifuImageButton11.ImageActive = Nothing
        Me.BunifuImageButton11.Location = New System.Drawing.Point(286, 472)
        Me.BunifuImageButton11.Name = "BunifuImageButton11"
        Me.BunifuImageButton11.Size = New System.Drawing.Size(34, 28)
        Me.BunifuImageButton11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BunifuImageButton11.TabIndex = 44
        Me.BunifuImageButton11.TabStop = False
        Me.BunifuImageButton11.Zoom = 10
        '
        'BunifuImageButton12
        '
        Me.BunifuImageButton12.BackColor = System.Drawing.Color.White
        Me.BunifuImageButton12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuImageButton12.Image = Global.AllaRex.My.Resources.Resources.instagram_96px
        Me.BunifuImageButton12.ImageActive = Nothing
        Me.BunifuImageButton12.Location = New System.Drawing.Point(206, 472)
        Me.BunifuImageButton12.Name = "BunifuImageButton12"
        Me.BunifuImageButton12.Size = New System.Drawing.Size(34, 28)
        Me.BunifuImageButton12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BunifuImageButton12.TabIndex = 42
        Me.BunifuImageButton12.TabStop = False
        Me.BunifuImageButton12.Zoom = 10
        '
        'BunifuImageButton13
        '
        Me.BunifuImageButton13.BackColor = System.Drawing.Color.White
        Me.BunifuImageButton13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuImageButton13.Image = Global.AllaRex.My.Resources.Resources.facebook_96px
        Me.BunifuImageButton13.ImageActive = Nothing
        Me.BunifuImageButton13.Location = New System.Drawing.Point(166, 472)
        Me.BunifuImageButton13.Name = "BunifuImageButton13"
        Me.BunifuImageButton13.Size = New System.Drawing.Size(34, 28)
        Me.BunifuImageButton13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BunifuImageButton13.TabIndex = 41
        Me.BunifuImageButton13.TabStop = False
        Me.BunifuImageButton13.Zoom = 10
        '
        'TabbedView1
        '
        Me.TabbedView1.Appearance.BackColor = System.Drawing.Color.White
        Me.TabbedView1.Appearance.Options.UseBackColor = True
        Me.TabbedView1.BackgroundImage = Global.AllaRex.My.Resources.Resources.tfontechhakkinda
        Me.TabbedView1.BackgroundImageLayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
        '
        'ObredexTechHakkinda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 522)
        Me.Controls.Add(Me.BunifuImageButton8)
        Me.Controls.Add(Me.BunifuImageButton9)
        Me.Controls.Add(Me.BunifuImageButton10)
        Me.Controls.Add(Me.BunifuImageButton11)
        Me.Controls.Add(Me.BunifuImageButton12)
        Me.Controls.Add(Me.BunifuImageButton13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.IconOptions.Image = Global.AllaRex.My.Resources.Resources.tfontechlogo
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.Name = "ObredexTechHakkinda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obredex Tech Hakkında "
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BunifuImageButton8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BunifuImageButton9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BunifuImageButton10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BunifuImageButton11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BunifuImageButton12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BunifuImageButton13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents BunifuImageButton8 As ns1.BunifuImageButton
    Friend WithEvents BunifuImageButton9 As ns1.BunifuImageButton
    Friend WithEvents BunifuImageButton10 As ns1.BunifuImageButton
    Friend WithEvents BunifuImageButton11 As ns1.BunifuImageButton
    Friend WithEvents BunifuImageButton12 As ns1.BunifuImageButton
    Friend WithEvents BunifuImageButton13 As ns1.BunifuImageButton
End Class
