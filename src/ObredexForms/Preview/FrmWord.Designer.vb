Namespace ObredexPreview
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmWord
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
            Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
            Me.SuspendLayout()
            '
            'RichTextBox1
            '
            Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.RichTextBox1.Font = New System.Drawing.Font("Tahoma", 9.75!)
            Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
            Me.RichTextBox1.Name = "RichTextBox1"
            Me.RichTextBox1.ReadOnly = True
            Me.RichTextBox1.Size = New System.Drawing.Size(900, 640)
            Me.RichTextBox1.TabIndex = 0
            Me.RichTextBox1.WordWrap = False
            '
            'FrmWord
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(900, 640)
            Me.Controls.Add(Me.RichTextBox1)
            Me.Name = "FrmWord"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Word Önizleme"
            Me.ResumeLayout(False)
        End Sub

        Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    End Class
End Namespace
