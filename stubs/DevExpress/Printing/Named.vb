' Stands for DevExpress (XtraPivotGrid, XtraTreeList): controls the export dialog names in its overloads; they show their DataSource as a read-only table and export it like the grid.
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraPrinting.Native
    ''' <summary>A read-only table view of a DataSource that exports the source's rows through TableExport.</summary>
    Public MustInherit Class ExportableTableControl
        Inherits UserControl
        Implements IPrintable
        Private ReadOnly view As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        Public Sub New()
            Controls.Add(view)
        End Sub
        Public Property DataSource As Object
            Get
                Return view.DataSource
            End Get
            Set(value As Object)
                view.DataSource = value
            End Set
        End Property
        Public Function GetPrintTable() As DataTable Implements IPrintable.GetPrintTable
            ' Exports the DataSource's rows as one flat table. The library's pivot grid and tree
            ' list export their own shown layout of pivot cells or tree nodes instead.
            Return New DevExpress.XtraReports.UI.XtraReport With {.DataSource = DataSource}.GetPrintTable()
        End Function
        ''' <summary>
        ''' The options argument is ignored here, while the library applies its export options.
        ''' </summary>
        Public Sub ExportToXls(path As String, Optional options As XlsExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "xls")
        End Sub
        Public Sub ExportToXlsx(path As String, Optional options As XlsxExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "xlsx")
        End Sub
        Public Sub ExportToRtf(path As String)
            TableExport.Write(GetPrintTable(), path, "rtf")
        End Sub
        Public Sub ExportToDocx(path As String)
            TableExport.Write(GetPrintTable(), path, "docx")
        End Sub
        Public Sub ExportToPdf(path As String)
            TableExport.Write(GetPrintTable(), path, "pdf")
        End Sub
        Public Sub ExportToCsv(path As String)
            TableExport.Write(GetPrintTable(), path, "csv")
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridControl
        Inherits DevExpress.XtraPrinting.Native.ExportableTableControl
    End Class
End Namespace

Namespace DevExpress.XtraTreeList
    Public Class TreeList
        Inherits DevExpress.XtraPrinting.Native.ExportableTableControl
    End Class
End Namespace
