' Stands for DevExpress (XtraPrinting): the page engine that lays a table of texts out on pages, for preview, printing and PDF.
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Namespace DevExpress.XtraPrinting.Native
    Friend Class TableCell
        Public Rect As RectangleF
        Public Text As String
        Public Style As Integer ' 0 cell, 1 header, 2 title, 3 footer
        Public Right As Boolean
    End Class

    Friend Class TablePage
        Public Cells As New List(Of TableCell)
    End Class

    ''' <summary>Maps every font request to DejaVu Sans (regular or bold), read from its TTF files.</summary>
    Friend Class DejaVuFontResolver
        Implements PdfSharp.Fonts.IFontResolver
        Shared ReadOnly Files As String() = {"/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", "/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf",
            System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"), System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arialbd.ttf")}
        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            ' familyName and italic are ignored. Every request resolves to the upright regular or
            ' bold face, whichever family or style was asked for.
            Return New PdfSharp.Fonts.FontResolverInfo(If(bold, "sans-bold", "sans"))
        End Function
        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Dim i = If(faceName = "sans-bold", 1, 0)
            If Not System.IO.File.Exists(Files(i)) Then i += 2
            Return System.IO.File.ReadAllBytes(Files(i))
        End Function
        Private Shared Done As Boolean
        Shared Sub Register()
            If Done Then Return
            Done = True
            Try
                If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DejaVuFontResolver
            Catch ex As InvalidOperationException
            End Try
        End Sub
    End Class

    ''' <summary>A table of texts laid out on pages (sizes in points): a caption, a header row repeated on each page,
    ''' the rows, and a page number at the foot.</summary>
    Friend Class TableLayout
        Const FontName As String = "DejaVu Sans", Margin As Single = 30, Pad As Single = 3, RowH As Single = 13, HeadH As Single = 16, TitleH As Single = 26
        Public PageWidth As Single = 595, PageHeight As Single = 842, Landscape As Boolean
        Public Pages As New List(Of TablePage)

        Shared Function FontSize(style As Integer) As Single
            Return If(style = 2, 14, If(style = 3, 7, 8))
        End Function

        Shared Function PdfFonts() As XFont()
            Return Enumerable.Range(0, 4).Select(Function(st) New XFont(FontName, FontSize(st), If(st = 1 OrElse st = 2, XFontStyleEx.Bold, XFontStyleEx.Regular))).ToArray()
        End Function

        ''' <summary>landscape Nothing picks landscape when the columns do not fit on a portrait page.</summary>
        Shared Function Create(table As DataTable, title As String, Optional landscape As Boolean? = Nothing, Optional widths As IList(Of Single) = Nothing) As TableLayout
            DejaVuFontResolver.Register()
            Dim L As New TableLayout
            Dim fonts = PdfFonts()
            Dim g = XGraphics.CreateMeasureContext(New XSize(4000, 4000), XGraphicsUnit.Point, XPageDirection.Downwards)
            Dim measure = Function(s As String, st As Integer) CSng(g.MeasureString(s, fonts(st)).Width)
            Dim n = table.Columns.Count
            Dim w(n - 1) As Single, right(n - 1) As Boolean
            Dim sample = Math.Min(table.Rows.Count, 500)
            Dim numRx As New System.Text.RegularExpressions.Regex("^-?\d[\d.,]*[.,]\d+$")
            For c = 0 To n - 1
                Dim col = table.Columns(c)
                w(c) = measure(Files.Caption(col), 1)
                right(c) = IsNumericType(col.DataType)
                Dim allNum = col.DataType Is GetType(String) AndAlso sample > 0
                For r = 0 To sample - 1
                    If table.Rows(r).RowState = DataRowState.Deleted Then Continue For
                    Dim t = CellText(table.Rows(r)(c))
                    If t.Length > 0 Then w(c) = Math.Max(w(c), measure(t, 0))
                    If t.Length > 0 AndAlso Not numRx.IsMatch(t) Then allNum = False
                Next
                If allNum Then right(c) = True
                w(c) = Math.Min(Math.Max(w(c) + 2 * Pad, 24), 220)
                If widths IsNot Nothing AndAlso c < widths.Count AndAlso widths(c) > 0 Then w(c) = widths(c)
            Next
            Dim total = w.Sum()
            L.Landscape = If(landscape, total > L.PageWidth - 2 * Margin)
            If L.Landscape Then L.PageWidth = 842 : L.PageHeight = 595
            Dim avail = L.PageWidth - 2 * Margin
            If total > avail Then
                ' the widest columns give way first: every column is cut to the one cap that makes them fit
                Dim sorted = w.OrderBy(Function(x) x).ToArray(), used = 0F, cap = avail / n
                For i = 0 To n - 1
                    If used + sorted(i) * (n - i) >= avail Then cap = (avail - used) / (n - i) : Exit For
                    used += sorted(i)
                Next
                For c = 0 To n - 1 : w(c) = Math.Min(w(c), cap) : Next
            End If

            Dim fit = Function(s As String, st As Integer, width As Single) As String
                          If s.Length = 0 OrElse measure(s, st) <= width Then Return s
                          Dim lo = 0, hi = s.Length
                          While lo < hi
                              Dim m = (lo + hi + 1) \ 2
                              If measure(s.Substring(0, m) & "…", st) <= width Then lo = m Else hi = m - 1
                          End While
                          Return s.Substring(0, lo) & "…"
                      End Function
            Dim page As TablePage = Nothing, y As Single
            Dim newPage = Sub()
                              page = New TablePage
                              L.Pages.Add(page)
                              y = Margin
                              If Not String.IsNullOrEmpty(title) Then
                                  page.Cells.Add(New TableCell With {.Rect = New RectangleF(Margin, y, avail, TitleH), .Text = fit(title, 2, avail), .Style = 2})
                                  y += TitleH
                              End If
                              Dim x = Margin
                              For c = 0 To n - 1
                                  Dim col = table.Columns(c)
                                  page.Cells.Add(New TableCell With {.Rect = New RectangleF(x, y, w(c), HeadH), .Text = fit(Files.Caption(col), 1, w(c) - 2 * Pad), .Style = 1, .Right = right(c)})
                                  x += w(c)
                              Next
                              y += HeadH
                          End Sub
            newPage()
            Dim bottom = L.PageHeight - Margin - RowH
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                If y + RowH > bottom Then newPage()
                Dim x = Margin
                For c = 0 To n - 1
                    page.Cells.Add(New TableCell With {.Rect = New RectangleF(x, y, w(c), RowH), .Text = fit(CellText(row(c)), 0, w(c) - 2 * Pad), .Right = right(c)})
                    x += w(c)
                Next
                y += RowH
            Next
            For i = 0 To L.Pages.Count - 1
                L.Pages(i).Cells.Add(New TableCell With {.Rect = New RectangleF(Margin, L.PageHeight - Margin, avail, RowH), .Text = $"Sayfa {i + 1} / {L.Pages.Count}", .Style = 3, .Right = True})
            Next
            Return L
        End Function

        Shared Function IsNumericType(t As Type) As Boolean
            Return {GetType(Byte), GetType(Short), GetType(Integer), GetType(Long), GetType(Single), GetType(Double), GetType(Decimal)}.Contains(t)
        End Function

        Shared Function CellText(v As Object) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then Return CDec(v).ToString("#,0.00##")
            Return v.ToString().Replace(vbCr, "").Replace(vbLf, " ")
        End Function

        ''' <summary>Draws one page on a GDI+ surface in pixels: the page corner at (ox, oy), k pixels to the point.</summary>
        Sub Draw(g As Graphics, index As Integer, ox As Single, oy As Single, k As Single)
            g.PageUnit = GraphicsUnit.Pixel
            Dim sf = StringFormat.GenericTypographic
            Using pen As New Pen(Color.Gray, Math.Max(1, 0.5F * k))
                For Each c In Pages(index).Cells
                    Dim r As New RectangleF(ox + c.Rect.X * k, oy + c.Rect.Y * k, c.Rect.Width * k, c.Rect.Height * k)
                    If c.Style = 1 Then g.FillRectangle(Brushes.Gainsboro, r)
                    If c.Style < 2 Then g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height)
                    If c.Text = "" Then Continue For
                    Using f As New Font(FontName, FontSize(c.Style) * k, If(c.Style = 1 OrElse c.Style = 2, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Pixel)
                        Dim w = g.MeasureString(c.Text, f, PointF.Empty, sf).Width
                        g.DrawString(c.Text, f, Brushes.Black, If(c.Right, r.Right - Pad * k - w, r.X + Pad * k), r.Y + (r.Height - f.GetHeight(g)) / 2, sf)
                    End Using
                Next
            End Using
        End Sub

        Sub SavePdf(path As String, title As String)
            Using doc As New PdfDocument
                doc.Info.Title = If(title, "")
                Dim fonts = PdfFonts()
                Dim pen As New XPen(XColors.Gray, 0.5)
                For Each p In Pages
                    Dim page = doc.AddPage()
                    page.Width = XUnit.FromPoint(PageWidth)
                    page.Height = XUnit.FromPoint(PageHeight)
                    Using g = XGraphics.FromPdfPage(page)
                        For Each c In p.Cells
                            Dim r As New XRect(c.Rect.X, c.Rect.Y, c.Rect.Width, c.Rect.Height)
                            If c.Style = 1 Then g.DrawRectangle(XBrushes.Gainsboro, r)
                            If c.Style < 2 Then g.DrawRectangle(pen, r)
                            r.Inflate(-Pad, 0)
                            g.DrawString(c.Text, fonts(c.Style), XBrushes.Black, r, If(c.Right, XStringFormats.CenterRight, XStringFormats.CenterLeft))
                        Next
                    End Using
                Next
                doc.Save(path)
            End Using
        End Sub

        ''' <summary>Prints all pages on the document's printer, each as a 200 dpi picture of the page (under Mono,
        ''' GDI+ text on a printer surface is placed in other units than lines).</summary>
        Sub Print(doc As System.Drawing.Printing.PrintDocument)
            Dim i = 0
            doc.DefaultPageSettings.Landscape = Landscape
            AddHandler doc.BeginPrint, Sub() i = 0
            AddHandler doc.PrintPage, Sub(s, e)
                                          Using bmp As New Bitmap(CInt(PageWidth * 200 / 72), CInt(PageHeight * 200 / 72))
                                              bmp.SetResolution(200, 200)
                                              Using g = Graphics.FromImage(bmp)
                                                  g.Clear(Color.White)
                                                  g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
                                                  Draw(g, i, 0, 0, 200 / 72.0F)
                                              End Using
                                              e.Graphics.PageUnit = GraphicsUnit.Display
                                              e.Graphics.DrawImage(bmp, New RectangleF(0, 0, PageWidth * 100 / 72, PageHeight * 100 / 72))
                                          End Using
                                          i += 1
                                          e.HasMorePages = i < Pages.Count
                                      End Sub
            doc.Print()
        End Sub
    End Class
End Namespace
