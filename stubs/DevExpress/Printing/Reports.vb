' Stands for DevExpress (XtraReports.UI): a report that lays its data rows out as a plain table under its caption; its layout is a small XML file of its own.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native

Namespace DevExpress.XtraReports.UI
    ''' <summary>One column of a report layout; Width 0 sizes it by its texts.</summary>
    Friend Class ReportColumn
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Single
        Public Property Visible As Boolean = True
    End Class

    Public Class XtraReport
        Inherits System.ComponentModel.Component
        Implements IPrintable

        Public Property DataSource As Object
        Public Property Name As String = ""
        Public Property DisplayName As String = ""
        ''' <summary>Caption printed above the table; empty prints DisplayName (or Name).</summary>
        Friend Property ReportCaption As String = ""
        Friend Property Landscape As Boolean?
        ''' <summary>The columns the layout names, in order; empty prints every column of the data.</summary>
        Friend ReadOnly Property Columns As New List(Of ReportColumn)
        ''' <summary>The layout file last loaded or saved.</summary>
        Friend Property LayoutFile As String
        Public ReadOnly Property PrintingSystem As New PrintingSystemBase
        Public ReadOnly Property Pages As New PageList
        Friend PrintTool As ReportPrintTool
        Private layout As TableLayout

        Public Sub LoadLayout(fileName As String)
            fileName = Files.LocalPath(fileName)
            Columns.Clear() : ReportCaption = "" : Landscape = Nothing
            Name = System.IO.Path.GetFileNameWithoutExtension(fileName)
            LayoutFile = fileName
            Dim x As XElement
            Try
                x = XElement.Load(fileName)
            Catch ex As Xml.XmlException
                Return ' not a layout of this report (e.g. a layout of another program): print every column
            End Try
            If x.Name.LocalName <> "ReportLayout" Then Return
            Name = If(x.@Name, Name)
            DisplayName = If(x.@DisplayName, "")
            ReportCaption = If(x.@Caption, "")
            If x.@Landscape IsNot Nothing Then Landscape = CBool(x.@Landscape)
            For Each c In x.<Column>
                Columns.Add(New ReportColumn With {.FieldName = c.@Field, .Caption = If(c.@Caption, c.@Field), .Width = CSng(Val(If(c.@Width, "0"))), .Visible = Not String.Equals(c.@Visible, "false", StringComparison.OrdinalIgnoreCase)})
            Next
        End Sub

        Public Sub LoadLayoutFromXml(fileName As String)
            LoadLayout(fileName)
        End Sub

        Friend Sub SaveLayoutToXml(fileName As String)
            fileName = Files.LocalPath(fileName)
            Dim x = <ReportLayout Name=<%= Name %> DisplayName=<%= DisplayName %> Caption=<%= ReportCaption %>>
                        <%= From c In Columns Select <Column Field=<%= c.FieldName %> Caption=<%= c.Caption %> Width=<%= c.Width.ToString(Globalization.CultureInfo.InvariantCulture) %> Visible=<%= c.Visible %>/> %>
                    </ReportLayout>
            If Landscape.HasValue Then x.SetAttributeValue("Landscape", Landscape.Value)
            x.Save(fileName)
            LayoutFile = fileName
        End Sub

        Friend ReadOnly Property Title As String
            Get
                Return If(ReportCaption <> "", ReportCaption, If(DisplayName <> "", DisplayName, Name))
            End Get
        End Property

        ''' <summary>The data source as a table (DataTable, DataView, DataSet's first table, or a BindingSource over one).</summary>
        Friend Shared Function SourceTable(ds As Object) As DataTable
            If TypeOf ds Is BindingSource Then ds = CType(ds, BindingSource).List
            If TypeOf ds Is DataTable Then Return CType(ds, DataTable)
            If TypeOf ds Is DataView Then Return CType(ds, DataView).ToTable()
            If TypeOf ds Is DataSet AndAlso CType(ds, DataSet).Tables.Count > 0 Then Return CType(ds, DataSet).Tables(0)
            Return New DataTable
        End Function

        ''' <summary>The printed table: the layout's visible columns that the data holds (all columns when the layout names none);
        ''' numbers, dates and booleans keep their type, the rest become texts.</summary>
        Public Function GetPrintTable() As DataTable Implements IPrintable.GetPrintTable
            Dim src = SourceTable(DataSource)
            Dim cols = If(Columns.Count = 0, src.Columns.Cast(Of DataColumn).Select(Function(c) New ReportColumn With {.FieldName = c.ColumnName, .Caption = c.Caption}).ToList(),
                Columns.Where(Function(c) c.Visible AndAlso src.Columns.Contains(c.FieldName)).ToList())
            Dim t As New DataTable(Title)
            Dim typed = cols.Select(Function(c) src.Columns(c.FieldName).DataType).Select(Function(dt) TableLayout.IsNumericType(dt) OrElse dt Is GetType(Date) OrElse dt Is GetType(Boolean)).ToArray()
            For i = 0 To cols.Count - 1
                t.Columns.Add("C" & i, If(typed(i), src.Columns(cols(i).FieldName).DataType, GetType(String))).Caption = If(String.IsNullOrEmpty(cols(i).Caption), cols(i).FieldName, cols(i).Caption)
            Next
            For Each r As DataRow In src.Rows
                If r.RowState <> DataRowState.Deleted Then t.Rows.Add(Enumerable.Range(0, cols.Count).Select(Function(i) If(typed(i), r(cols(i).FieldName), CObj(TableLayout.CellText(r(cols(i).FieldName))))).ToArray())
            Next
            Return t
        End Function

        Friend Function Widths() As List(Of Single)
            Dim src = SourceTable(DataSource)
            Return Columns.Where(Function(c) c.Visible AndAlso src.Columns.Contains(c.FieldName)).Select(Function(c) c.Width).ToList()
        End Function

        Public Sub CreateDocument()
            layout = TableLayout.Create(GetPrintTable(), Title, Landscape, If(Columns.Count = 0, Nothing, Widths()))
            Pages.Items.Clear()
            Pages.Items.AddRange(layout.Pages)
        End Sub

        Friend Function Document() As TableLayout
            If layout Is Nothing Then CreateDocument()
            Return layout
        End Function

        Public Sub ShowPreview()
            Call New ReportPreviewForm(Me).Show()
        End Sub

        ''' <summary>Prints to printerName, or to the printer of the ReportPrintTool made for this report, or to the default printer.</summary>
        Public Sub Print(Optional printerName As String = "")
            Using doc As New System.Drawing.Printing.PrintDocument
                If PrintTool IsNot Nothing Then doc.PrinterSettings = PrintTool.PrinterSettings
                If printerName <> "" Then doc.PrinterSettings.PrinterName = printerName
                PrintDocument(doc)
            End Using
        End Sub

        Friend Sub PrintDocument(doc As System.Drawing.Printing.PrintDocument)
            doc.DocumentName = Title
            PrintingSystem.OnStartPrint(doc)
            Document().Print(doc)
        End Sub

        ''' <summary>Asks for a printer and prints when the user accepts; returns the answer.</summary>
        Public Function PrintDialog() As DialogResult
            Using doc As New System.Drawing.Printing.PrintDocument, dlg As New System.Windows.Forms.PrintDialog With {.Document = doc, .UseEXDialog = True}
                If PrintTool IsNot Nothing Then doc.PrinterSettings = PrintTool.PrinterSettings
                Dim r = dlg.ShowDialog()
                If r = DialogResult.OK Then PrintDocument(doc)
                Return r
            End Using
        End Function

        Public Sub ExportToPdf(path As String, Optional options As PdfExportOptions = Nothing)
            path = Files.LocalPath(path)
            Document().SavePdf(path, Title)
        End Sub
        Public Sub ExportToXls(path As String, Optional options As XlsExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "xls", Title)
        End Sub
        Public Sub ExportToXlsx(path As String, Optional options As XlsxExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "xlsx", Title)
        End Sub
        Public Sub ExportToRtf(path As String, Optional options As RtfExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "rtf", Title)
        End Sub
        Public Sub ExportToDocx(path As String, Optional options As DocxExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "docx", Title)
        End Sub
        Public Sub ExportToCsv(path As String, Optional options As CsvExportOptions = Nothing)
            TableExport.Write(GetPrintTable(), path, "csv", Title)
        End Sub
    End Class

    ''' <summary>Printer settings for a report; the report's Print uses them.</summary>
    Public Class ReportPrintTool
        Public ReadOnly Property Report As XtraReport
        Public ReadOnly Property PrinterSettings As New System.Drawing.Printing.PrinterSettings
        Public Sub New(report As XtraReport)
            Me.Report = report
            report.PrintTool = Me
        End Sub
    End Class

    Public Module XtraReportDesignerExtensions
        ''' <summary>Opens the layout designer of the report (a window that edits the caption and columns and saves the layout file).</summary>
        <Runtime.CompilerServices.Extension>
        Public Sub ShowDesigner(report As XtraReport)
            Call New ReportDesignerForm(report).Show()
        End Sub
    End Module
End Namespace
