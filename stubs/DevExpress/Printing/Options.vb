' Stands for DevExpress (XtraPrinting, Export, Drawing.Printing): export options, page settings and the print events the forms set or handle.
Namespace DevExpress.XtraPrinting
    Public Enum TextExportMode
        Value
        Text
    End Enum

    Public Class ExportOptionsBase
    End Class
    Public Class XlsExportOptions
        Inherits ExportOptionsBase
        ''' <summary>
        ''' No export here reads TextExportMode. In the library, Text writes cells as their
        ''' displayed strings and Value keeps typed values.
        ''' </summary>
        Public Property TextExportMode As TextExportMode = TextExportMode.Value
    End Class
    Public Class XlsExportOptionsEx
        Inherits XlsExportOptions
        ''' <summary>
        ''' The library's ExportType also has a WYSIWYG value, which is missing here.
        ''' </summary>
        Public Property ExportType As DevExpress.Export.ExportType = DevExpress.Export.ExportType.Default
    End Class
    Public Class XlsxExportOptions
        Inherits XlsExportOptions
    End Class
    Public Class XlsxExportOptionsEx
        Inherits XlsxExportOptions
        Public Property ExportType As DevExpress.Export.ExportType = DevExpress.Export.ExportType.Default
    End Class
    Public Class PdfExportOptions
        Inherits ExportOptionsBase
    End Class
    Public Class RtfExportOptions
        Inherits ExportOptionsBase
    End Class
    Public Class DocxExportOptions
        Inherits ExportOptionsBase
    End Class
    Public Class CsvExportOptions
        Inherits ExportOptionsBase
    End Class

    Public Class XtraPageSettingsBase
        Public Property Landscape As Boolean
        Public Property PaperKind As DevExpress.Drawing.Printing.DXPaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
    End Class

    Public Class PrintDocumentEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrintDocument As System.Drawing.Printing.PrintDocument
        Public Sub New(document As System.Drawing.Printing.PrintDocument)
            PrintDocument = document
        End Sub
    End Class
    Public Delegate Sub PrintDocumentEventHandler(sender As Object, e As PrintDocumentEventArgs)

    ''' <summary>Page settings of a printed document; StartPrint is raised with the PrintDocument just before it prints.</summary>
    Public Class PrintingSystemBase
        Inherits System.ComponentModel.Component
        Public ReadOnly Property PageSettings As New XtraPageSettingsBase
        Public Event StartPrint As PrintDocumentEventHandler
        Friend Sub OnStartPrint(document As System.Drawing.Printing.PrintDocument)
            RaiseEvent StartPrint(Me, New PrintDocumentEventArgs(document))
        End Sub
    End Class

    ''' <summary>The pages of a created document.</summary>
    Public Class PageList
        Friend Items As New List(Of Native.TablePage)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.Export
    Public Enum ExportType
        [Default]
        DataAware
    End Enum
End Namespace

Namespace DevExpress.Drawing.Printing
    Public Enum DXPaperKind
        ''' <summary>
        ''' Only A4 is defined; the library's DXPaperKind lists many paper kinds.
        ''' </summary>
        A4 = 9
    End Enum
End Namespace
