' Stands for DevExpress (XtraReports preview and end-user designer): plain windows that show a report's pages and edit and save its layout file.
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraPrinting.Native
    ''' <summary>Draws the pages of a laid-out table one under another, on a scrolling white-on-gray surface.</summary>
    Friend Class PageView
        Inherits Panel
        Const Gap As Integer = 16
        Private doc As TableLayout
        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.DimGray
        End Sub
        Public Property Layout As TableLayout
            Get
                Return doc
            End Get
            Set(value As TableLayout)
                doc = value
                Dim s = DeviceDpi() / 72.0F
                AutoScrollMinSize = New Size(CInt(doc.PageWidth * s) + 2 * Gap, doc.Pages.Count * (CInt(doc.PageHeight * s) + Gap) + Gap)
                Invalidate()
            End Set
        End Property
        Private Function DeviceDpi() As Single
            Using g = CreateGraphics()
                Return g.DpiX
            End Using
        End Function
        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If doc Is Nothing Then Return
            Dim g = e.Graphics
            Dim s = g.DpiX / 72.0F
            Dim w = CInt(doc.PageWidth * s), h = CInt(doc.PageHeight * s)
            Dim x = Math.Max(Gap, (ClientSize.Width - w) \ 2) + AutoScrollPosition.X
            For i = 0 To doc.Pages.Count - 1
                Dim y = Gap + i * (h + Gap) + AutoScrollPosition.Y
                If y > ClientSize.Height OrElse y + h < 0 Then Continue For
                g.FillRectangle(Brushes.White, x, y, w, h)
                doc.Draw(g, i, x, y, s)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The library's print preview has zoom, page navigation and export to many formats. This
    ''' window offers only printing, saving as PDF and closing.
    ''' </summary>
    Friend Class ReportPreviewForm
        Inherits Form
        Private ReadOnly report As XtraReport
        Private ReadOnly view As New PageView With {.Dock = DockStyle.Fill}
        Private ReadOnly info As New ToolStripLabel
        Public Sub New(r As XtraReport)
            report = r
            Text = "Baskı Önizleme - " & r.Title
            Dim doc = r.Document(), area = Screen.PrimaryScreen.WorkingArea
            Size = New Size(Math.Min(area.Width, CInt(doc.PageWidth * 96 / 72) + 60), Math.Min(area.Height, 900))
            StartPosition = FormStartPosition.CenterScreen
            Dim bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            bar.Items.Add("Yazdır...", Nothing, Sub() report.PrintDialog())
            bar.Items.Add("PDF Olarak Kaydet...", Nothing, Sub() SavePdf())
            bar.Items.Add("Kapat", Nothing, Sub() Close())
            bar.Items.Add(info)
            Controls.Add(view)
            Controls.Add(bar)
            view.Layout = doc
            info.Text = $"{r.Pages.Count} sayfa"
        End Sub
        Private Sub SavePdf()
            Using d As New SaveFileDialog With {.Filter = "PDF (*.pdf)|*.pdf", .FileName = report.Title & ".pdf"}
                If d.ShowDialog(Me) = DialogResult.OK Then report.ExportToPdf(d.FileName)
            End Using
        End Sub
    End Class

    ''' <summary>Edits a report's caption, page orientation and columns (caption, width, shown), previews it and saves the layout file.</summary>
    Friend Class ReportDesignerForm
        Inherits Form
        Private ReadOnly report As XtraReport
        Private ReadOnly txtCaption As New TextBox With {.Width = 360}
        Private ReadOnly chkLandscape As New CheckBox With {.Text = "Yatay sayfa", .ThreeState = True, .AutoSize = True}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        ''' <summary>
        ''' The library's end-user designer edits bands and controls freely. This window edits only
        ''' the caption, the orientation and each column's caption, width and visibility.
        ''' </summary>
        Public Sub New(r As XtraReport)
            report = r
            Size = New Size(760, 560)
            StartPosition = FormStartPosition.CenterScreen
            Dim bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            bar.Items.Add("Aç...", Nothing, Sub() OpenLayout())
            bar.Items.Add("Kaydet", Nothing, Sub() Save(False))
            bar.Items.Add("Farklı Kaydet...", Nothing, Sub() Save(True))
            bar.Items.Add("Önizle", Nothing, Sub()
                                                 Apply()
                                                 report.CreateDocument()
                                                 report.ShowPreview()
                                             End Sub)
            bar.Items.Add("Kapat", Nothing, Sub() Close())
            Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .Padding = New Padding(4)}
            top.Controls.Add(New Label With {.Text = "Rapor başlığı:", .AutoSize = True, .Margin = New Padding(3, 6, 3, 0)})
            top.Controls.Add(txtCaption)
            top.Controls.Add(chkLandscape)
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Alan", .HeaderText = "Alan", .ReadOnly = True})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Baslik", .HeaderText = "Başlık"})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Genislik", .HeaderText = "Genişlik (pt, 0 = otomatik)"})
            grid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Gorunur", .HeaderText = "Görünür"})
            Controls.Add(grid)
            Controls.Add(top)
            Controls.Add(bar)
            Fill()
        End Sub

        ''' <summary>The layout's columns first, then the data's other columns (shown when the layout names none).</summary>
        Private Sub Fill()
            Text = "Rapor Tasarımı - " & report.Title
            txtCaption.Text = report.Title
            chkLandscape.CheckState = If(report.Landscape.HasValue, If(report.Landscape.Value, CheckState.Checked, CheckState.Unchecked), CheckState.Indeterminate)
            grid.Rows.Clear()
            For Each c In report.Columns
                grid.Rows.Add(c.FieldName, c.Caption, c.Width.ToString(), c.Visible)
            Next
            For Each dc As DataColumn In XtraReport.SourceTable(report.DataSource).Columns
                If Not report.Columns.Any(Function(c) c.FieldName = dc.ColumnName) Then grid.Rows.Add(dc.ColumnName, dc.Caption, "0", report.Columns.Count = 0)
            Next
        End Sub

        Private Sub Apply()
            grid.EndEdit()
            report.ReportCaption = If(txtCaption.Text.Trim() = If(report.DisplayName <> "", report.DisplayName, report.Name), "", txtCaption.Text.Trim())
            report.Landscape = If(chkLandscape.CheckState = CheckState.Indeterminate, New Boolean?(), chkLandscape.CheckState = CheckState.Checked)
            report.Columns.Clear()
            For Each row As DataGridViewRow In grid.Rows
                report.Columns.Add(New ReportColumn With {.FieldName = CStr(row.Cells(0).Value), .Caption = CStr(row.Cells(1).Value), .Width = CSng(Val(row.Cells(2).Value)), .Visible = CBool(row.Cells(3).Value)})
            Next
        End Sub

        Private Sub Save(ask As Boolean)
            Apply()
            Dim file = report.LayoutFile
            If ask OrElse String.IsNullOrEmpty(file) Then
                Using d As New SaveFileDialog With {.Filter = "Rapor dizaynı (*.repx)|*.repx", .FileName = report.Name & ".repx"}
                    If Not String.IsNullOrEmpty(file) Then d.InitialDirectory = System.IO.Path.GetDirectoryName(file)
                    If d.ShowDialog(Me) <> DialogResult.OK Then Return
                    file = d.FileName
                End Using
            End If
            ' Writes this stub's own small ReportLayout XML rather than the library's full
            ' serialized report. A .repx written here cannot be opened by the library's designer.
            report.SaveLayoutToXml(file)
            Text = "Rapor Tasarımı - " & report.Title & " (kaydedildi)"
        End Sub

        Private Sub OpenLayout()
            Using d As New OpenFileDialog With {.Filter = "Rapor dizaynı (*.repx)|*.repx|Tüm dosyalar|*.*"}
                If d.ShowDialog(Me) <> DialogResult.OK Then Return
                ' A layout saved by the library has a different root element, so LoadLayout keeps
                ' no columns from it. The report then prints every column of the data.
                report.LoadLayout(d.FileName)
                Fill()
            End Using
        End Sub
    End Class
End Namespace
