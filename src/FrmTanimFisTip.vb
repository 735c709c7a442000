Imports ObredexCommon.Obredex.Enums
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTanimFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Components placed in this container are disposed when the container is disposed. Objects
    ''' that are not controls, and so are not in the form's Controls tree, rely on this to be
    ''' released.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents so the form's handlers can attach to its events through Handles clauses;
    ''' as a repository item it is an in-place editor that edits cells only in the grid columns that
    ''' reference it, not a control of its own.
    ''' </summary>
    Friend WithEvents kasbttn As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' Grid columns are also WithEvents, so any handler bound with Handles attaches automatically
    ''' when the field is assigned and detaches when it is reassigned or set to Nothing.
    ''' </summary>
    Friend WithEvents GridColumn148 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bnkbttn As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn149 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn150 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A check-box repository item; like the button editors, it edits a cell value only inside a
    ''' column that references it.
    ''' </summary>
    Friend WithEvents satchk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn151 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn152 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents satbttn As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn153 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn154 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn155 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn156 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn157 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn158 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn159 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn160 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn161 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn162 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Unlike the fields above, this one is not WithEvents, so events raised by the object it
    ''' refers to cannot be bound with Handles clauses.
    ''' </summary>
    Private Mdl As Moduller
End Class
