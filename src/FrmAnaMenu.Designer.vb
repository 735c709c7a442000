<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAnaMenu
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.AccordionMenu = New DevExpress.XtraBars.Navigation.AccordionControl()
        CType(Me.AccordionMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccordionMenu
        '
        Me.AccordionMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionMenu.Location = New System.Drawing.Point(0, 0)
        Me.AccordionMenu.Name = "AccordionMenu"
        Me.AccordionMenu.Size = New System.Drawing.Size(300, 600)
        Me.AccordionMenu.TabIndex = 0
        '
        'FrmAnaMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.AccordionMenu)
        Me.Name = "FrmAnaMenu"
        Me.Text = "AllaRex"
        CType(Me.AccordionMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AccordionMenu As DevExpress.XtraBars.Navigation.AccordionControl
End Class
