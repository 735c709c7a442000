<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMuhFisTipList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FrmMuhFisTipList
        '
        Me.Name = "FrmMuhFisTipList"
        Me.Text = "Muhasebe Fiş Tipleri"
        Me.ResumeLayout(False)

    End Sub
End Class
