' Stands for DevExpress (XtraPrinting): the contract between what is exported or printed and the writers.
Namespace DevExpress.XtraPrinting
    ''' <summary>A control that can be exported or printed hands its visible columns (captions in
    ''' DataColumn.Caption, in visible order) and its rows' displayed texts as a table.</summary>
    Public Interface IPrintable
        Function GetPrintTable() As System.Data.DataTable
    End Interface

    ''' <summary>Writes a table of displayed texts to a file; format is the file's kind:
    ''' "xls", "xlsx", "csv", "txt", "pdf", "rtf", "docx", "html". title may be Nothing.</summary>
    Public NotInheritable Class TableExport
        Public Shared Sub Write(table As System.Data.DataTable, path As String, format As String, Optional title As String = Nothing)
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
