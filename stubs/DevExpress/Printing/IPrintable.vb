' Stands for DevExpress (XtraPrinting): the contract between what is exported or printed and the writers.
Imports NPOI.SS.UserModel

Namespace DevExpress.XtraPrinting
    ''' <summary>A control that can be exported or printed hands its visible columns (captions in
    ''' DataColumn.Caption, in visible order) and its rows' displayed texts as a table.</summary>
    Public Interface IPrintable
        ''' <summary>
        ''' The library's IPrintable is a different interface, with members that build printed areas
        ''' for a link to render. A GetPrintTable method is not among them. Here a control hands
        ''' over its displayed texts as a DataTable.
        ''' </summary>
        Function GetPrintTable() As System.Data.DataTable
    End Interface

    ''' <summary>Writes a table of displayed texts to a file; format is the file's kind:
    ''' "xls", "xlsx", "csv", "txt", "pdf", "rtf", "docx", "html". title may be Nothing.
    ''' A column whose DataType is numeric, Date or Boolean is written to xls/xlsx as typed cells.</summary>
    Public NotInheritable Class TableExport
        Public Shared Sub Write(table As System.Data.DataTable, path As String, format As String, Optional title As String = Nothing)
            path = Native.Files.LocalPath(path)
            Dim dir = IO.Path.GetDirectoryName(path)
            If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
            Select Case format.ToLowerInvariant().TrimStart("."c)
                Case "xls" : Native.Files.WriteExcel(table, path, New NPOI.HSSF.UserModel.HSSFWorkbook(), title)
                Case "xlsx" : Native.Files.WriteExcel(table, path, New NPOI.XSSF.UserModel.XSSFWorkbook(), title)
                Case "csv" : Native.Files.WriteDelimited(table, path, Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator)
                Case "txt" : Native.Files.WriteDelimited(table, path, vbTab)
                Case "pdf" : Native.TableLayout.Create(table, title).SavePdf(path, title)
                Case "rtf", "doc" : Native.Files.WriteRtf(table, path, title)
                Case "docx" : Native.Files.WriteDocx(table, path, title)
                Case "html", "htm" : Native.Files.WriteHtml(table, path, title)
                Case Else : Throw New NotSupportedException("Desteklenmeyen dosya biçimi: " & format)
            End Select
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Native
    Friend Module Files
        Function Caption(c As DataColumn) As String
            Return If(String.IsNullOrEmpty(c.Caption), c.ColumnName, c.Caption)
        End Function

        ''' <summary>The screens join paths with "\"; on Unix that separator is turned into "/".</summary>
        Function LocalPath(p As String) As String
            If IO.Path.DirectorySeparatorChar = "/"c AndAlso p IsNot Nothing Then p = p.Replace("\"c, "/"c)
            Return p
        End Function

        Sub WriteExcel(table As DataTable, path As String, wb As IWorkbook, title As String)
            Dim sh = wb.CreateSheet(NPOI.SS.Util.WorkbookUtil.CreateSafeSheetName(If(String.IsNullOrWhiteSpace(title), "Sheet1", title)))
            Dim bold = wb.CreateFont()
            bold.IsBold = True
            Dim head = wb.CreateCellStyle()
            head.SetFont(bold)
            Dim dateStyle = wb.CreateCellStyle()
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd.mm.yyyy")
            Dim decStyle = wb.CreateCellStyle()
            decStyle.DataFormat = wb.CreateDataFormat().GetFormat("#,##0.00")
            Dim n = table.Columns.Count
            Dim lens(n - 1) As Integer
            Dim hr = sh.CreateRow(0)
            For c = 0 To n - 1
                Dim cell = hr.CreateCell(c)
                cell.SetCellValue(Caption(table.Columns(c)))
                cell.CellStyle = head
                lens(c) = Caption(table.Columns(c)).Length
            Next
            Dim r = 1
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim xr = sh.CreateRow(r)
                For c = 0 To n - 1
                    Dim v = row(c)
                    If v Is DBNull.Value OrElse v Is Nothing Then Continue For
                    Dim cell = xr.CreateCell(c)
                    If TypeOf v Is Date Then
                        cell.SetCellValue(CDate(v)) : cell.CellStyle = dateStyle
                    ElseIf TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TableLayout.IsNumericType(v.GetType()) Then
                        cell.SetCellValue(CDbl(v))
                        If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then cell.CellStyle = decStyle
                    Else
                        cell.SetCellValue(v.ToString())
                    End If
                    lens(c) = Math.Max(lens(c), TableLayout.CellText(v).Length)
                Next
                r += 1
            Next
            For c = 0 To n - 1
                sh.SetColumnWidth(c, Math.Min(lens(c) + 2, 80) * 256)
            Next
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
            wb.Close()
        End Sub

        Sub WriteDelimited(table As DataTable, path As String, sep As String)
            Dim quote = Function(s As String) If(sep <> vbTab AndAlso (s.Contains(sep) OrElse s.Contains("""") OrElse s.Contains(vbLf) OrElse s.Contains(vbCr)), """" & s.Replace("""", """""") & """", s)
            Using w As New IO.StreamWriter(path, False, New System.Text.UTF8Encoding(True))
                w.WriteLine(String.Join(sep, table.Columns.Cast(Of DataColumn).Select(Function(c) quote(Caption(c)))))
                For Each row As DataRow In table.Rows
                    If row.RowState = DataRowState.Deleted Then Continue For
                    w.WriteLine(String.Join(sep, row.ItemArray.Select(Function(v) quote(If(sep = vbTab, RawText(v).Replace(vbTab, " "), RawText(v))))))
                Next
            End Using
        End Sub

        ''' <summary>A typed value as the culture writes it (no thousands grouping); texts and dates as CellText.</summary>
        Function RawText(v As Object) As String
            If v IsNot Nothing AndAlso TableLayout.IsNumericType(v.GetType()) Then Return CType(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.CurrentCulture)
            Return TableLayout.CellText(v)
        End Function

        Function Rtf(s As String) As String
            Dim sb As New System.Text.StringBuilder
            For Each ch In s
                If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    sb.Append("\"c).Append(ch)
                ElseIf AscW(ch) > 127 OrElse AscW(ch) < 32 Then
                    sb.Append("\u").Append(CShort(AscW(ch) And &HFFFF).ToString()).Append("?"c)
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Column widths in twips, shared by the RTF and DOCX writers: by text length, scaled to the page.</summary>
        Function Widths(table As DataTable, total As Integer) As Integer()
            Dim n = table.Columns.Count
            Dim lens = table.Columns.Cast(Of DataColumn).Select(Function(c) CDbl(Math.Min(40, Math.Max(4, Caption(c).Length)))).ToArray()
            For Each row As DataRow In table.Rows.Cast(Of DataRow).Take(500)
                For c = 0 To n - 1 : lens(c) = Math.Max(lens(c), Math.Min(40, TableLayout.CellText(row(c)).Length)) : Next
            Next
            Dim sum = lens.Sum()
            Return lens.Select(Function(l) CInt(total * l / sum)).ToArray()
        End Function

        Sub WriteRtf(table As DataTable, path As String, title As String)
            Dim sb As New System.Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Arial;}}\paperw16838\paperh11906\landscape\margl720\margr720\margt720\margb720" & vbCrLf)
            If Not String.IsNullOrEmpty(title) Then sb.Append("{\pard\b\fs28 ").Append(Rtf(title)).Append("\par}" & vbCrLf)
            Dim w = Widths(table, 15398)
            Dim rowDef As New System.Text.StringBuilder("\trowd\trgaph60\trleft0")
            Dim x = 0
            For Each cw In w
                x += cw
                rowDef.Append("\clbrdrt\brdrs\brdrw5\clbrdrl\brdrs\brdrw5\clbrdrb\brdrs\brdrw5\clbrdrr\brdrs\brdrw5\cellx").Append(x)
            Next
            Dim emit = Sub(texts As IEnumerable(Of String), bold As Boolean)
                           sb.Append(rowDef)
                           If bold Then sb.Append("\trhdr")
                           sb.Append(vbCrLf)
                           For Each t In texts
                               sb.Append("\pard\intbl\fs18").Append(If(bold, "\b ", " ")).Append(Rtf(t)).Append(If(bold, "\b0", "")).Append("\cell" & vbCrLf)
                           Next
                           sb.Append("\row" & vbCrLf)
                       End Sub
            emit(table.Columns.Cast(Of DataColumn).Select(AddressOf Caption), True)
            For Each row As DataRow In table.Rows
                If row.RowState <> DataRowState.Deleted Then emit(row.ItemArray.Select(AddressOf TableLayout.CellText), False)
            Next
            sb.Append("\pard\par}")
            IO.File.WriteAllText(path, sb.ToString(), System.Text.Encoding.ASCII)
        End Sub

        Sub WriteDocx(table As DataTable, path As String, title As String)
            Using doc As New NPOI.XWPF.UserModel.XWPFDocument()
                Dim sect = doc.Document.body.AddNewSectPr()
                sect.pgSz = New NPOI.OpenXmlFormats.Wordprocessing.CT_PageSz With {.w = 16838, .h = 11906, .orient = NPOI.OpenXmlFormats.Wordprocessing.ST_PageOrientation.landscape}
                sect.pgMar = New NPOI.OpenXmlFormats.Wordprocessing.CT_PageMar With {.left = 720, .right = 720, .top = "720", .bottom = "720"}
                If Not String.IsNullOrEmpty(title) Then
                    Dim tr = doc.CreateParagraph().CreateRun()
                    tr.SetText(title) : tr.IsBold = True : tr.FontSize = 14
                End If
                Dim rows = table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
                Dim n = Math.Max(1, table.Columns.Count)
                Dim t = doc.CreateTable(rows.Count + 1, n)
                Dim w = Widths(table, 15398)
                Dim setText = Sub(r As Integer, c As Integer, s As String, bold As Boolean)
                                  Dim cell = t.GetRow(r).GetCell(c)
                                  Dim run = cell.Paragraphs(0).CreateRun()
                                  run.SetText(s) : run.IsBold = bold : run.FontSize = 9
                              End Sub
                For c = 0 To table.Columns.Count - 1
                    setText(0, c, Caption(table.Columns(c)), True)
                    t.SetColumnWidth(c, CULng(w(c)))
                Next
                For r = 0 To rows.Count - 1
                    For c = 0 To table.Columns.Count - 1
                        setText(r + 1, c, TableLayout.CellText(rows(r)(c)), False)
                    Next
                Next
                Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                    doc.Write(fs)
                End Using
            End Using
        End Sub

        Sub WriteHtml(table As DataTable, path As String, title As String)
            Dim enc = Function(s As String) System.Net.WebUtility.HtmlEncode(s)
            Dim sb As New System.Text.StringBuilder("<!DOCTYPE html><html><head><meta charset=""utf-8""><title>" & enc(If(title, "")) & "</title></head><body>" & vbCrLf)
            If Not String.IsNullOrEmpty(title) Then sb.Append("<h2>").Append(enc(title)).Append("</h2>" & vbCrLf)
            sb.Append("<table border=""1"" cellspacing=""0"" cellpadding=""3"">" & vbCrLf & "<tr>")
            For Each c As DataColumn In table.Columns : sb.Append("<th>").Append(enc(Caption(c))).Append("</th>") : Next
            sb.Append("</tr>" & vbCrLf)
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                sb.Append("<tr>")
                For Each v In row.ItemArray : sb.Append("<td>").Append(enc(TableLayout.CellText(v))).Append("</td>") : Next
                sb.Append("</tr>" & vbCrLf)
            Next
            sb.Append("</table></body></html>")
            IO.File.WriteAllText(path, sb.ToString(), New System.Text.UTF8Encoding(False))
        End Sub
    End Module
End Namespace
