<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListDepo

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.colDEPKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPYETADI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDEPTELEFON = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SuspendLayout()
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDEPKOD, Me.colDEPADI, Me.colDEPYETADI, Me.colDEPTELEFON})
        '
        'colDEPKOD
        '
        Me.colDEPKOD.Caption = "Depo Kodu"
        Me.colDEPKOD.FieldName = "DEPKOD"
        Me.colDEPKOD.Name = "colDEPKOD"
        Me.colDEPKOD.Visible = True
        Me.colDEPKOD.VisibleIndex = 0
        Me.colDEPKOD.Width = 120
        '
        'colDEPADI
        '
        Me.colDEPADI.Caption = "Depo Adı"
        Me.colDEPADI.FieldName = "DEPADI"
        Me.colDEPADI.Name = "colDEPADI"
        Me.colDEPADI.Visible = True
        Me.colDEPADI.VisibleIndex = 1
        Me.colDEPADI.Width = 250
        '
        'colDEPYETADI
        '
        Me.colDEPYETADI.Caption = "Yetkili"
        Me.colDEPYETADI.FieldName = "DEPYETADI"
        Me.colDEPYETADI.Name = "colDEPYETADI"
        Me.colDEPYETADI.Visible = True
        Me.colDEPYETADI.VisibleIndex = 2
        Me.colDEPYETADI.Width = 150
        '
        'colDEPTELEFON
        '
        Me.colDEPTELEFON.Caption = "Telefon"
        Me.colDEPTELEFON.FieldName = "DEPTELEFON"
        Me.colDEPTELEFON.Name = "colDEPTELEFON"
        Me.colDEPTELEFON.Visible = True
        Me.colDEPTELEFON.VisibleIndex = 3
        Me.colDEPTELEFON.Width = 110
        '
        'FrmListDepo
        '
        Me.Name = "FrmListDepo"
        Me.Text = "Depo Listesi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colDEPKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPYETADI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPTELEFON As DevExpress.XtraGrid.Columns.GridColumn
End Class
