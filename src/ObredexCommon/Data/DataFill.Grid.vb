Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data
    Partial Public Class DataFill
        ''' <summary>Runs cmd (its text and parameters) and shows the rows in the grid.</summary>
        Public Shared Sub View(cmd As SqlCommand, grid As DevExpress.XtraGrid.GridControl)
            grid.DataSource = Datatable(cmd)
        End Sub
    End Class
End Namespace
