' Declares the form's designer-held editors: lookup and check-box repository items, which
' DevExpress uses as in-place cell editors, plus a field of type Moduller.
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexResources
Imports ObredexCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmTanimGenelFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these editors' events through Handles clauses.
    ''' </summary>
    Friend WithEvents secsipfisturu As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secsipislemtipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Check-box repository items that sit between the lookup editors.
    ''' </summary>
    Friend WithEvents kaschk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents seckasislemtipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents banchk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents secbanislemtipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secsatislemtipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents secsatislemturu As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Not initialized here, so it stays Nothing until assigned, and code that reads it must run
    ''' after that assignment.
    ''' </summary>
    Dim Mdl As Moduller

End Class
