' Stands for DevExpress (XtraGrid.Views.Grid / .BandedGrid): the table view: drawing, mouse and keys, in-cell editors, footer, exports.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits ColumnView
        Implements DevExpress.XtraPrinting.IPrintable
        Public Property IndicatorWidth As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Property RowSeparatorHeight As Integer
        Public Property FooterPanelHeight As Integer = -1
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property CustomizationFormBounds As Rectangle
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property OptionsLayout As New OptionsLayoutGrid
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        Public Event RowCellClick As RowCellClickEventHandler

        Private _topRow As Integer, _leftX As Integer
        Private _editor As BaseEdit, _editorOrig As Object, _settingEditor As Boolean, _posting As Boolean
        Private _filterBox As TextBox, _filterColumn As GridColumn
        Private _resizeCol As GridColumn, _resizeX As Integer, _resizeW As Integer
        Private _pressCol As GridColumn, _pressX As Integer, _mouseSelect As Boolean

        Public Sub New()
        End Sub
        Public Sub New(grid As GridControl)
            GridControl = grid
        End Sub

        Protected Friend Overrides ReadOnly Property HasNewItemRow As Boolean
            Get
                Return IsNewRowPending OrElse (OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso OptionsBehavior.Editable AndAlso
                    Not OptionsBehavior.ReadOnly AndAlso DataSource IsNot Nothing)
            End Get
        End Property
        Protected Overrides ReadOnly Property AutoPopulateColumns As Boolean
            Get
                Return OptionsBehavior.AutoPopulateColumns
            End Get
        End Property
        Public Overrides ReadOnly Property IsMultiSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property
        Protected Overrides ReadOnly Property SelectorField As String
            Get
                Return OptionsSelection.CheckBoxSelectorField
            End Get
        End Property
        Public Overrides ReadOnly Property IsEditing As Boolean
            Get
                Return _editor IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return _editor
            End Get
        End Property

        '--- geometry -------------------------------------------------------------------------------------------------------
        Private ReadOnly Property Grid As GridControl
            Get
                Return GridControl
            End Get
        End Property
        Private Function RowFont() As Font
            Return If(Appearance.Row.Options.UseFont AndAlso Appearance.Row.Font IsNot Nothing, Appearance.Row.Font, Grid.Font)
        End Function
        Private Function HeaderFont(c As GridColumn) As Font
            If c IsNot Nothing AndAlso c.AppearanceHeader.Options.UseFont AndAlso c.AppearanceHeader.Font IsNot Nothing Then Return c.AppearanceHeader.Font
            Return If(Appearance.HeaderPanel.Options.UseFont AndAlso Appearance.HeaderPanel.Font IsNot Nothing, Appearance.HeaderPanel.Font, Grid.Font)
        End Function
        Friend Function RowH() As Integer
            Return If(RowHeight > 0, RowHeight, RowFont().Height + 8)
        End Function
        Private Function HeaderH() As Integer
            If Not OptionsView.ShowColumnHeaders Then Return 0
            Return If(ColumnPanelRowHeight > 0, ColumnPanelRowHeight, HeaderFont(Nothing).Height + 10)
        End Function
        Private Function FilterH() As Integer
            Return If(OptionsView.ShowAutoFilterRow, RowH(), 0)
        End Function
        Private Function FooterH() As Integer
            Return If(OptionsView.ShowFooter, If(FooterPanelHeight > 0, FooterPanelHeight, RowH() + 6), 0)
        End Function
        Friend Function IndW() As Integer
            Return If(OptionsView.ShowIndicator, If(IndicatorWidth > 0, IndicatorWidth, 20), 0)
        End Function
        Private Function DataTop() As Integer
            Return HeaderH() + FilterH()
        End Function
        Private Function DataBottom() As Integer
            Return Grid.ClientSize.Height - FooterH() - If(_hsOn, Grid.HScroll.Height, 0)
        End Function
        Private Function ContentWidth() As Integer
            Return Grid.ClientSize.Width - IndW() - If(_vsOn, Grid.VScroll.Width, 0)
        End Function
        Friend Function RowSlots() As Integer
            Return Math.Max(1, (DataBottom() - DataTop()) \ RowH())
        End Function
        Private Function VirtualIndex(handle As Integer) As Integer
            If handle = GridControl.NewItemRowHandle Then Return DataRowCount
            Return handle
        End Function
        Private Function HandleAt(vi As Integer) As Integer
            Return If(vi < DataRowCount, vi, GridControl.NewItemRowHandle)
        End Function

        ' Shown columns with their left edge (before horizontal scrolling) and width; ColumnAutoWidth fits them to the view.
        Private Structure ColInfo
            Public Col As GridColumn, X As Integer, W As Integer
        End Structure
        Private Function LayoutColumns() As List(Of ColInfo)
            Dim vis = VisibleColumns, res As New List(Of ColInfo), x = 0
            Dim total = vis.Sum(Function(c) c.Width), avail = ContentWidth()
            Dim auto = OptionsView.ColumnAutoWidth AndAlso total > 0 AndAlso avail > 0
            For i = 0 To vis.Count - 1
                Dim w = vis(i).Width
                If auto Then w = If(i = vis.Count - 1, Math.Max(avail - x, 8), Math.Max(CInt(vis(i).Width * CDbl(avail) / total), 8))
                res.Add(New ColInfo With {.Col = vis(i), .X = x, .W = w})
                x += w
            Next
            Return res
        End Function
        Private Function ColumnRect(cols As List(Of ColInfo), col As GridColumn) As Rectangle
            For Each c In cols
                If c.Col Is col Then Return New Rectangle(IndW() + c.X - _leftX, 0, c.W, 0)
            Next
            Return Rectangle.Empty
        End Function
        ' The rectangle of a cell on screen (empty when it is scrolled out of view).
        Friend Function CellBounds(rowHandle As Integer, col As GridColumn) As Rectangle
            If Grid Is Nothing Then Return Rectangle.Empty
            Dim vi = VirtualIndex(rowHandle)
            If vi < _topRow OrElse vi >= _topRow + RowSlots() OrElse vi < 0 Then Return Rectangle.Empty
            Dim r = ColumnRect(LayoutColumns(), col)
            If r.IsEmpty Then Return r
            Return New Rectangle(r.X, DataTop() + (vi - _topRow) * RowH(), r.Width, RowH())
        End Function

        ' Which scroll bars are needed (kept here: Control.Visible reads False while the form is hidden).
        Private _hsOn As Boolean, _vsOn As Boolean
        Friend Sub UpdateScrollBars()
            If Grid Is Nothing Then Return
            Dim vs = Grid.VScroll, hs = Grid.HScroll
            Dim total = VisibleColumns.Sum(Function(c) c.Width)
            _hsOn = Not OptionsView.ColumnAutoWidth AndAlso total > Grid.ClientSize.Width - IndW()
            _vsOn = RowCount > RowSlots()
            _hsOn = Not OptionsView.ColumnAutoWidth AndAlso total > ContentWidth()
            _vsOn = RowCount > RowSlots()
            Dim cw = Grid.ClientSize.Width, ch = Grid.ClientSize.Height
            vs.SetBounds(cw - vs.Width, 0, vs.Width, ch - If(_hsOn, hs.Height, 0))
            hs.SetBounds(0, ch - hs.Height, cw - If(_vsOn, vs.Width, 0), hs.Height)
            If vs.Visible <> _vsOn Then vs.Visible = _vsOn
            If hs.Visible <> _hsOn Then hs.Visible = _hsOn
            _topRow = Math.Max(0, Math.Min(_topRow, RowCount - RowSlots()))
            _leftX = If(_hsOn, Math.Max(0, Math.Min(_leftX, total - ContentWidth())), 0)
            Grid.SetScroll(vs, 0, Math.Max(RowCount - 1, 0), RowSlots(), _topRow)
            Grid.SetScroll(hs, 0, Math.Max(total - 1, 0), Math.Max(ContentWidth(), 1), _leftX)
        End Sub
        Friend Sub OnScroll(vertical As Boolean, value As Integer)
            If vertical Then
                If value = _topRow Then Return
                _topRow = value
            Else
                If value = _leftX Then Return
                _leftX = value
            End If
            CloseEditor()
            HideFilterEditor()
            Invalidate()
        End Sub
        Public Overrides Sub MakeRowVisible(rowHandle As Integer)
            If Grid Is Nothing Then Return
            Dim vi = VirtualIndex(rowHandle)
            If vi < 0 Then Return
            UpdateScrollBars()
            Dim slots = RowSlots()
            If vi < _topRow Then
                _topRow = vi
            ElseIf vi >= _topRow + slots Then
                _topRow = vi - slots + 1
            End If
        End Sub
        Public Overrides Sub MakeColumnVisible(column As GridColumn)
            If Grid Is Nothing OrElse column Is Nothing OrElse OptionsView.ColumnAutoWidth Then Return
            For Each c In LayoutColumns()
                If c.Col Is column Then
                    If c.X < _leftX Then
                        _leftX = c.X
                    ElseIf c.X + c.W > _leftX + ContentWidth() Then
                        _leftX = Math.Max(0, c.X + c.W - ContentWidth())
                    End If
                End If
            Next
        End Sub
        Protected Overrides Sub OnLayoutReset()
            _topRow = 0 : _leftX = 0
            OnFocusedRowMoved()
            HideFilterEditor()
            Invalidate()
        End Sub

        Friend Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim hi As New GridHitInfo With {.HitPoint = pt}
            If Grid Is Nothing Then Return hi
            Dim cols = LayoutColumns(), y0 = 0, hh = HeaderH(), ind = IndW()
            Dim col As GridColumn = Nothing, nearEdge = False
            If pt.X >= ind Then
                For Each c In cols
                    Dim x = ind + c.X - _leftX
                    If pt.X >= x AndAlso pt.X < x + c.W Then col = c.Col
                    If Math.Abs(pt.X - (x + c.W)) <= 3 Then nearEdge = True : If col Is Nothing OrElse pt.X < x + c.W Then col = c.Col
                Next
            End If
            hi.Column = col
            If pt.Y < y0 Then Return hi
            If pt.Y < y0 + hh Then
                hi.HitTest = If(col Is Nothing, GridHitTest.ColumnPanel, If(nearEdge, GridHitTest.ColumnEdge, GridHitTest.Column))
            ElseIf pt.Y < DataTop() Then
                hi.HitTest = GridHitTest.RowAutoFilter : hi.RowHandle = GridControl.AutoFilterRowHandle
            ElseIf pt.Y < DataBottom() Then
                Dim vi = _topRow + (pt.Y - DataTop()) \ RowH()
                If vi < RowCount Then
                    hi.RowHandle = HandleAt(vi)
                    hi.HitTest = If(pt.X < ind, GridHitTest.RowIndicator, If(col Is Nothing, GridHitTest.EmptyRow, GridHitTest.RowCell))
                Else
                    hi.HitTest = GridHitTest.EmptyRow
                End If
            ElseIf OptionsView.ShowFooter AndAlso pt.Y < DataBottom() + FooterH() Then
                hi.HitTest = GridHitTest.Footer
            End If
            Return hi
        End Function

        '--- drawing --------------------------------------------------------------------------------------------------------
        Private Shared ReadOnly HeaderBack As Color = Color.FromArgb(242, 242, 242), LineColor As Color = Color.FromArgb(218, 218, 218)
        Private Shared ReadOnly FocusBack As Color = Color.FromArgb(204, 228, 247), FocusCellBack As Color = Color.FromArgb(170, 208, 240)
        Private Shared ReadOnly SelectBack As Color = Color.FromArgb(225, 235, 250)
        Private Shared Function Pick(a As AppearanceObject, dflt As Color, back As Boolean) As Color
            If back Then Return If(a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty, a.BackColor, dflt)
            Return If(a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty, a.ForeColor, dflt)
        End Function
        Private Shared Function MakeFormat(h As HorzAlignment, wrap As Boolean) As StringFormat
            Dim sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
            sf.Alignment = If(h = HorzAlignment.Far, StringAlignment.Far, If(h = HorzAlignment.Center, StringAlignment.Center, StringAlignment.Near))
            If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
            Return sf
        End Function
        Private Function CellAlignment(col As GridColumn) As HorzAlignment
            If col.AppearanceCell.Options.UseTextOptions AndAlso col.AppearanceCell.TextOptions.HAlignment <> HorzAlignment.Default Then Return col.AppearanceCell.TextOptions.HAlignment
            If TypeOf col.ColumnEdit Is RepositoryItemLookUpEdit Then Return HorzAlignment.Near
            Select Case Type.GetTypeCode(GetFieldType(col.FieldName))
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single, TypeCode.Byte, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64
                    Return HorzAlignment.Far
            End Select
            Return HorzAlignment.Near
        End Function

        Friend Sub Paint(g As Graphics)
            UpdateScrollBars()
            Dim cols = LayoutColumns(), ind = IndW(), rh = RowH(), cw = Grid.ClientSize.Width - If(_vsOn, Grid.VScroll.Width, 0)
            g.Clear(Pick(Appearance.Empty, Color.White, True))
            Using linePen As New Pen(LineColor), hb As New SolidBrush(Pick(Appearance.HeaderPanel, HeaderBack, True))
                Dim y = 0
                ' column headers
                Dim hh = HeaderH()
                If hh > 0 Then
                    g.FillRectangle(hb, 0, y, cw, hh)
                    For Each c In cols
                        Dim r As New Rectangle(ind + c.X - _leftX, y, c.W, hh)
                        If r.Right < ind OrElse r.Left > cw Then Continue For
                        g.SetClip(New Rectangle(ind, y, cw - ind, hh))
                        DrawHeader(g, c.Col, r, linePen)
                        g.ResetClip()
                    Next
                    g.DrawLine(linePen, 0, y + hh - 1, cw, y + hh - 1)
                    If ind > 0 Then g.DrawLine(linePen, ind - 1, y, ind - 1, y + hh)
                    y += hh
                End If
                ' auto filter row
                If OptionsView.ShowAutoFilterRow Then
                    g.SetClip(New Rectangle(ind, y, cw - ind, rh))
                    For Each c In cols
                        Dim r As New Rectangle(ind + c.X - _leftX, y, c.W, rh)
                        If c.Col.AutoFilterText <> "" Then g.DrawString(c.Col.AutoFilterText, RowFont(), Brushes.Black, Rectangle.Inflate(r, -3, 0), MakeFormat(HorzAlignment.Near, False))
                        g.DrawLine(linePen, r.Right - 1, y, r.Right - 1, y + rh)
                    Next
                    g.ResetClip()
                    If ind > 0 Then
                        g.FillRectangle(hb, 0, y, ind, rh)
                        Dim cx = ind \ 2, cy = y + rh \ 2
                        g.FillPolygon(Brushes.Gray, New Point() {New Point(cx - 5, cy - 4), New Point(cx + 5, cy - 4), New Point(cx + 1, cy + 1), New Point(cx + 1, cy + 5), New Point(cx - 1, cy + 5), New Point(cx - 1, cy + 1)})
                    End If
                    g.DrawLine(linePen, 0, y + rh - 1, cw, y + rh - 1)
                    y += rh
                End If
                ' rows
                Dim bottom = DataBottom()
                For vi = _topRow To RowCount - 1
                    If y >= bottom Then Exit For
                    g.SetClip(New Rectangle(0, y, cw, Math.Min(rh, bottom - y)))
                    DrawRow(g, HandleAt(vi), vi, y, cols, linePen, hb)
                    g.ResetClip()
                    y += rh
                Next
                ' footer
                If OptionsView.ShowFooter Then
                    Dim fy = bottom, fh = FooterH()
                    Using fb As New SolidBrush(Pick(Appearance.FooterPanel, HeaderBack, True))
                        g.FillRectangle(fb, 0, fy, cw, fh)
                    End Using
                    g.DrawLine(linePen, 0, fy, cw, fy)
                    g.SetClip(New Rectangle(ind, fy, cw - ind, fh))
                    For Each c In cols
                        Dim texts = c.Col.Summary.Where(Function(s) s.SummaryType <> DevExpress.Data.SummaryItemType.None).Select(Function(s) s.GetDisplayText(s.Calculate(Me))).ToList()
                        If texts.Count = 0 Then Continue For
                        Dim r As New Rectangle(ind + c.X - _leftX + 2, fy + 3, c.W - 4, fh - 6)
                        ControlPaint.DrawBorder3D(g, r, Border3DStyle.SunkenOuter)
                        g.DrawString(String.Join(" ", texts), RowFont(), Brushes.Black, Rectangle.Inflate(r, -3, 0), MakeFormat(CellAlignment(c.Col), False))
                    Next
                    g.ResetClip()
                End If
            End Using
            If BorderStyle <> DevExpress.XtraEditors.Controls.BorderStyles.NoBorder Then
                g.DrawRectangle(SystemPens.ControlDark, 0, 0, Grid.ClientSize.Width - 1, Grid.ClientSize.Height - 1)
            End If
            If _editor IsNot Nothing Then
                Dim r = CellBounds(_editorRowHandle, _editorColumn)
                If r.IsEmpty Then
                    _editor.Visible = False
                Else
                    r.Inflate(0, -1)
                    If _editor.Bounds <> r Then _editor.Bounds = r
                    _editor.Visible = True
                End If
            End If
            If _filterBox IsNot Nothing Then
                Dim r = ColumnRect(cols, _filterColumn)
                _filterBox.SetBounds(r.X + 1, HeaderH() + 1, Math.Max(r.Width - 2, 10), RowH() - 2)
            End If
        End Sub

        Private Sub DrawHeader(g As Graphics, col As GridColumn, r As Rectangle, linePen As Pen)
            Dim a = If(col.AppearanceHeader.Options.UseBackColor, col.AppearanceHeader, Appearance.HeaderPanel)
            If a.Options.UseBackColor Then
                Using b As New SolidBrush(a.BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            g.DrawLine(linePen, r.Right - 1, r.Top + 2, r.Right - 1, r.Bottom - 2)
            Dim fore = Pick(col.AppearanceHeader, Pick(Appearance.HeaderPanel, Color.Black, False), False)
            Dim align = HorzAlignment.Near
            If col.AppearanceHeader.Options.UseTextOptions Then
                align = col.AppearanceHeader.TextOptions.HAlignment
            ElseIf Appearance.HeaderPanel.Options.UseTextOptions Then
                align = Appearance.HeaderPanel.TextOptions.HAlignment
            End If
            Dim tr = Rectangle.Inflate(r, -4, -1)
            If col.ImageOptions.Image IsNot Nothing Then
                Dim img = col.ImageOptions.Image, s = Math.Min(16, r.Height - 4)
                g.DrawImage(img, tr.X, r.Y + (r.Height - s) \ 2, s, s)
                tr.X += s + 3 : tr.Width -= s + 3
            End If
            If col.SortOrder <> DevExpress.Data.ColumnSortOrder.None Then
                Dim cx = r.Right - 10, cy = r.Top + r.Height \ 2
                Dim pts = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending,
                             New Point() {New Point(cx - 4, cy + 2), New Point(cx + 4, cy + 2), New Point(cx, cy - 3)},
                             New Point() {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 3)})
                g.FillPolygon(Brushes.DimGray, pts)
                tr.Width -= 14
            End If
            If col.OptionsColumn.ShowCaption Then
                Dim wrap = OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True OrElse r.Height > HeaderFont(col).Height * 2
                Using b As New SolidBrush(fore)
                    g.DrawString(col.GetCaption(), HeaderFont(col), b, tr, MakeFormat(If(align = HorzAlignment.Default, HorzAlignment.Near, align), wrap))
                End Using
            End If
        End Sub

        Private Sub DrawRow(g As Graphics, handle As Integer, vi As Integer, y As Integer, cols As List(Of ColInfo), linePen As Pen, indBrush As Brush)
            Dim ind = IndW(), rh = RowH(), cw = Grid.ClientSize.Width - If(_vsOn, Grid.VScroll.Width, 0)
            Dim focused = handle = _focusedHandle, isNew = handle = GridControl.NewItemRowHandle
            Dim back = Pick(Appearance.Row, Color.White, True)
            If OptionsView.EnableAppearanceEvenRow AndAlso vi Mod 2 = 1 Then back = Pick(Appearance.EvenRow, back, True)
            If OptionsView.EnableAppearanceOddRow AndAlso vi Mod 2 = 0 Then back = Pick(Appearance.OddRow, back, True)
            Dim fore = Pick(Appearance.Row, Color.Black, False)
            If IsMultiSelect AndAlso handle >= 0 AndAlso IsRowSelected(handle) Then back = Pick(Appearance.SelectedRow, SelectBack, True) : fore = Pick(Appearance.SelectedRow, fore, False)
            If focused Then back = Pick(Appearance.FocusedRow, FocusBack, True) : fore = Pick(Appearance.FocusedRow, fore, False)
            Using bb As New SolidBrush(back)
                g.FillRectangle(bb, ind, y, cw - ind, rh)
            End Using
            g.SetClip(New Rectangle(ind, y, cw - ind, rh), Drawing2D.CombineMode.Intersect)
            If isNew AndAlso Not IsNewRowPending Then
                Using f As New Font(RowFont(), FontStyle.Italic)
                    g.DrawString("Yeni satır eklemek için tıklayın", f, Brushes.Gray, New RectangleF(ind + 4 - _leftX, y, Math.Max(cw, 300), rh), MakeFormat(HorzAlignment.Near, False))
                End Using
            End If
            Dim vLines = OptionsView.ShowVerticalLines <> DefaultBoolean.False AndAlso Not (isNew AndAlso Not IsNewRowPending)
            For Each c In cols
                Dim r As New Rectangle(ind + c.X - _leftX, y, c.W, rh)
                If r.Right < ind OrElse r.Left > cw Then Continue For
                If focused AndAlso c.Col Is _focusedColumn AndAlso OptionsSelection.EnableAppearanceFocusedCell AndAlso Not IsMultiSelect Then
                    Using fb As New SolidBrush(Pick(Appearance.FocusedCell, FocusCellBack, True))
                        g.FillRectangle(fb, r)
                    End Using
                End If
                If Not (isNew AndAlso Not IsNewRowPending) AndAlso Not (_editor IsNot Nothing AndAlso handle = _editorRowHandle AndAlso c.Col Is _editorColumn) Then
                    DrawCell(g, r, handle, c.Col, fore, focused AndAlso c.Col Is _focusedColumn)
                End If
                If vLines Then g.DrawLine(linePen, r.Right - 1, y, r.Right - 1, y + rh - 1)
            Next
            g.ResetClip()
            If OptionsView.ShowHorizontalLines <> DefaultBoolean.False Then g.DrawLine(linePen, ind, y + rh - 1, cw, y + rh - 1)
            If ind > 0 Then DrawIndicator(g, New Rectangle(0, y, ind, rh), handle, focused, indBrush, linePen)
        End Sub

        Private Sub DrawIndicator(g As Graphics, r As Rectangle, handle As Integer, focused As Boolean, back As Brush, linePen As Pen)
            g.FillRectangle(back, r)
            g.DrawLine(linePen, r.Right - 1, r.Top, r.Right - 1, r.Bottom)
            g.DrawLine(linePen, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1)
            Dim info As New IndicatorObjectInfoArgs With {.Bounds = r}
            Dim app As New AppearanceObject
            app.TextOptions.HAlignment = HorzAlignment.Center
            Dim e As New RowIndicatorCustomDrawEventArgs(g, r, handle, info, app)
            ' Exceptions thrown by CustomDrawRowIndicator handlers are caught and dropped here, so
            ' the default indicator is still drawn. DevExpress does not catch them; they propagate
            ' to the caller like any other .NET event-handler exception.
            Try
                RaiseEvent CustomDrawRowIndicator(Me, e)
            Catch ex As Exception
            End Try
            If e.Handled Then Return
            Dim glyphW = 0
            If handle = GridControl.NewItemRowHandle AndAlso Not focused Then
                g.DrawString("*", Grid.Font, Brushes.DimGray, r, MakeFormat(HorzAlignment.Center, False))
            ElseIf focused Then
                Dim cx = r.Right - 9, cy = r.Top + r.Height \ 2
                If _editor IsNot Nothing Then
                    g.DrawLine(Pens.Black, cx - 3, cy + 3, cx + 3, cy - 3)
                Else
                    g.FillPolygon(Brushes.Black, New Point() {New Point(cx - 3, cy - 4), New Point(cx + 2, cy), New Point(cx - 3, cy + 4)})
                End If
                glyphW = 12
            End If
            If info.DisplayText <> "" Then
                Using b As New SolidBrush(Pick(app, Color.Black, False))
                    g.DrawString(info.DisplayText, If(app.Options.UseFont AndAlso app.Font IsNot Nothing, app.Font, Grid.Font), b,
                                 New Rectangle(r.X + 2, r.Y, r.Width - 4 - glyphW, r.Height), MakeFormat(app.TextOptions.HAlignment, False))
                End Using
            End If
        End Sub

        Private Sub DrawCell(g As Graphics, r As Rectangle, handle As Integer, col As GridColumn, fore As Color, focusedCell As Boolean)
            Dim value = GetRowCellValue(handle, col.FieldName)
            Dim ri = col.RealColumnEdit
            If TypeOf ri Is RepositoryItemCheckEdit Then
                Dim isOn = Not (value Is Nothing OrElse IsDBNull(value)) AndAlso CheckValue(value)
                Dim s = 13
                ControlPaint.DrawCheckBox(g, r.X + (r.Width - s) \ 2, r.Y + (r.Height - s) \ 2, s, s, If(isOn, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                Return
            End If
            Dim img = ToImage(value)
            If img IsNot Nothing Then
                Dim sc = Math.Min(Math.Min(CDbl(r.Width - 2) / img.Width, CDbl(r.Height - 2) / img.Height), 1)
                Dim w = CInt(img.Width * sc), h = CInt(img.Height * sc)
                g.DrawImage(img, r.X + (r.Width - w) \ 2, r.Y + (r.Height - h) \ 2, w, h)
                Return
            End If
            Dim tr = Rectangle.Inflate(r, -3, 0)
            If focusedCell AndAlso CanEditCell(handle, col) Then
                Dim bw = DrawCellButtons(g, r, TryCast(ri, RepositoryItemButtonEdit))
                tr.Width -= bw
            End If
            Dim c = Pick(col.AppearanceCell, fore, False)
            Dim f = If(col.AppearanceCell.Options.UseFont AndAlso col.AppearanceCell.Font IsNot Nothing, col.AppearanceCell.Font, RowFont())
            Using b As New SolidBrush(c)
                g.DrawString(FormatCell(value, col), f, b, tr, MakeFormat(CellAlignment(col), False))
            End Using
        End Sub
        Private Shared Function CheckValue(v As Object) As Boolean
            Try
                Return CBool(v)
            Catch ex As Exception
                Return False
            End Try
        End Function
        Private Shared Function ToImage(v As Object) As Image
            If TypeOf v Is Image Then Return DirectCast(v, Image)
            If TypeOf v Is Byte() AndAlso DirectCast(v, Byte()).Length > 0 Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                Catch ex As Exception
                End Try
            End If
            Return Nothing
        End Function
        ' Draws the visible buttons of a button editor at the right of a cell; returns their width.
        Private Function DrawCellButtons(g As Graphics, r As Rectangle, ri As RepositoryItemButtonEdit) As Integer
            If ri Is Nothing Then Return 0
            Dim x = r.Right
            For Each b In ri.Buttons.Cast(Of Controls.EditorButton).Where(Function(k) k.Visible).Reverse()
                Dim w = ButtonWidth(b)
                x -= w
                Dim br As New Rectangle(x, r.Y + 1, w - 1, r.Height - 2)
                ControlPaint.DrawButton(g, br, ButtonState.Flat)
                If b.Image IsNot Nothing Then
                    g.DrawImage(b.Image, br.X + (br.Width - Math.Min(16, b.Image.Width)) \ 2, br.Y + (br.Height - Math.Min(16, b.Image.Height)) \ 2, Math.Min(16, b.Image.Width), Math.Min(16, b.Image.Height))
                Else
                    g.DrawString(ButtonGlyph(b), Grid.Font, Brushes.Black, br, MakeFormat(HorzAlignment.Center, False))
                End If
            Next
            Return r.Right - x
        End Function
        Private Function ButtonWidth(b As Controls.EditorButton) As Integer
            If b.Width > 0 Then Return b.Width
            If b.Caption <> "" AndAlso b.Image Is Nothing Then Return TextRenderer.MeasureText(b.Caption, Grid.Font).Width + 8
            Return 18
        End Function
        Private Shared Function ButtonGlyph(b As Controls.EditorButton) As String
            If b.Caption <> "" Then Return b.Caption
            Select Case b.Kind
                Case Controls.ButtonPredefines.Combo, Controls.ButtonPredefines.DropDown, Controls.ButtonPredefines.Down : Return "▼"
                Case Controls.ButtonPredefines.Up : Return "▲"
                Case Controls.ButtonPredefines.Delete, Controls.ButtonPredefines.Close, Controls.ButtonPredefines.Clear : Return "×"
                Case Controls.ButtonPredefines.Plus : Return "+"
                Case Controls.ButtonPredefines.Minus : Return "-"
                Case Controls.ButtonPredefines.OK : Return "✓"
                Case Controls.ButtonPredefines.Search : Return "?"
                Case Else : Return "..."
            End Select
        End Function
        '--- editing --------------------------------------------------------------------------------------------------------
        Friend Function CanEditCell(rowHandle As Integer, col As GridColumn) As Boolean
            Return col IsNot Nothing AndAlso OptionsBehavior.Editable AndAlso col.OptionsColumn.AllowEdit AndAlso
                (IsDataRow(rowHandle) OrElse (rowHandle = GridControl.NewItemRowHandle AndAlso HasNewItemRow))
        End Function
        Private Function IsReadOnlyCell(col As GridColumn) As Boolean
            Return OptionsBehavior.ReadOnly OrElse col.OptionsColumn.ReadOnly OrElse (col.ColumnEdit IsNot Nothing AndAlso col.ColumnEdit.ReadOnly)
        End Function
        ' Opens the column's editor (RepositoryItem.CreateEditor) over the focused cell.
        Public Overrides Sub ShowEditor()
            If _editor IsNot Nothing OrElse Grid Is Nothing Then Return
            Dim col = _focusedColumn, h = _focusedHandle
            If Not CanEditCell(h, col) Then Return
            Dim ri = col.RealColumnEdit
            If ri Is Nothing OrElse TypeOf ri Is RepositoryItemCheckEdit Then Return
            MakeRowVisible(h) : MakeColumnVisible(col)
            UpdateScrollBars()
            Dim r = CellBounds(h, col)
            If r.IsEmpty Then Return
            Dim ed = ri.CreateEditor()
            _settingEditor = True
            Try
                Dim v = GetRowCellValue(h, col.FieldName)
                ed.EditValue = If(v, DBNull.Value)
            Finally
                _settingEditor = False
            End Try
            If IsReadOnlyCell(col) Then
                Dim tb = FindTextBox(ed)
                If tb IsNot Nothing Then tb.ReadOnly = True
            End If
            _editorOrig = ed.EditValue
            _editor = ed : _editorColumn = col : _editorRowHandle = h
            r.Inflate(0, -1)
            ed.Bounds = r
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            AddHandler ed.Leave, AddressOf EditorLeave
            AddHandler ed.EditValueChanged, AddressOf EditorValueChanged
            Grid.Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
            RaiseShownEditor()
            Invalidate()
        End Sub
        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            Dim an = a Is Nothing OrElse IsDBNull(a) OrElse (TypeOf a Is String AndAlso CStr(a) = "")
            Dim bn = b Is Nothing OrElse IsDBNull(b) OrElse (TypeOf b Is String AndAlso CStr(b) = "")
            If an OrElse bn Then Return an AndAlso bn
            Return a.Equals(b) OrElse (a.GetType Is b.GetType AndAlso Convert.ToString(a) = Convert.ToString(b)) OrElse
                (TypeOf a Is String Xor TypeOf b Is String) AndAlso Convert.ToString(a) = Convert.ToString(b)
        End Function
        ' Writes the open editor's value into the row (once per change); False when ValidatingEditor refuses it.
        Public Overrides Function PostEditor() As Boolean
            If _editor Is Nothing OrElse _posting Then Return True
            Dim v = _editor.EditValue
            If IsReadOnlyCell(_editorColumn) OrElse SameValue(v, _editorOrig) Then Return True
            Dim e As New BaseContainerValidateEditorEventArgs(v)
            If Not RaiseValidatingEditor(e) Then Return False
            _posting = True
            Try
                SetCellCore(_editorRowHandle, _editorColumn, e.Value)
                If _editor IsNot Nothing Then _editorOrig = _editor.EditValue
            Catch ex As Exception
                ' A value the field cannot hold (text in a number column): the cell keeps its value.
                If _editor IsNot Nothing Then
                    _settingEditor = True
                    _editor.EditValue = If(GetRowCellValue(_editorRowHandle, _editorColumn.FieldName), DBNull.Value)
                    _settingEditor = False
                    _editorOrig = _editor.EditValue
                End If
            Finally
                _posting = False
            End Try
            Return True
        End Function
        Public Overrides Sub HideEditor()
            If _editor Is Nothing Then Return
            Dim ed = _editor
            _editor = Nothing : _editorColumn = Nothing : _editorRowHandle = GridControl.InvalidRowHandle
            RemoveHandler ed.KeyDown, AddressOf EditorKeyDown
            RemoveHandler ed.Leave, AddressOf EditorLeave
            RemoveHandler ed.EditValueChanged, AddressOf EditorValueChanged
            If ed.ContainsFocus AndAlso Grid IsNot Nothing Then Grid.Focus()
            If Grid IsNot Nothing Then Grid.Controls.Remove(ed)
            ' Disposed after the current message: the editor may be inside its own key or click handling.
            If Grid IsNot Nothing AndAlso Grid.IsHandleCreated Then Grid.BeginInvoke(New MethodInvoker(AddressOf ed.Dispose)) Else ed.Dispose()
            Invalidate()
        End Sub
        Protected Overrides Sub OnCellValueSet(rowHandle As Integer, col As GridColumn, value As Object)
            If _editor IsNot Nothing AndAlso Not _posting AndAlso col Is _editorColumn AndAlso rowHandle = _editorRowHandle Then
                _settingEditor = True
                Try
                    _editor.EditValue = value
                Finally
                    _settingEditor = False
                End Try
                _editorOrig = _editor.EditValue
            End If
        End Sub
        ' With MultiSelect (rows kept by the view), moving the focus selects the focused row alone, as a plain click does.
        Protected Overrides Sub OnFocusedRowMoved()
            If IsMultiSelect AndAlso Not _mouseSelect AndAlso SelectorField = "" AndAlso _focusedHandle >= 0 Then
                ClearSelection() : SetSelected(_focusedHandle, True)
            End If
        End Sub
        Private Sub EditorValueChanged(sender As Object, e As EventArgs)
            If Not _settingEditor AndAlso _editor IsNot Nothing Then RaiseCellValueChanging(_editorRowHandle, _editorColumn, _editor.EditValue)
        End Sub
        Private Sub EditorLeave(sender As Object, e As EventArgs)
            If Grid Is Nothing OrElse Not Grid.IsHandleCreated Then Return
            Dim ed = _editor
            Grid.BeginInvoke(New MethodInvoker(Sub()
                                                   If _editor IsNot Nothing AndAlso _editor Is ed AndAlso Not ed.ContainsFocus Then CloseEditor()
                                               End Sub))
        End Sub
        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Dim ed = _editor
            Grid.RaiseEditorKeyDown(e)
            If e.Handled OrElse _editor Is Nothing OrElse _editor IsNot ed Then Return
            If HandleEditorKey(e.KeyData) Then e.Handled = True : e.SuppressKeyPress = True
        End Sub
        ' Keys that end editing: Enter posts (and moves on with EnterMoveNextColumn), Escape cancels, Tab and Up/Down post and move.
        Friend Function HandleEditorKey(keyData As Keys) As Boolean
            If _editor Is Nothing Then Return False
            Dim code = keyData And Keys.KeyCode
            Select Case code
                Case Keys.Enter
                    If Not CloseEditor() Then Return True
                    If OptionsNavigation.EnterMoveNextColumn Then MoveNextCell(False)
                    Grid.Focus()
                Case Keys.Escape
                    HideEditor()
                    Grid.Focus()
                Case Keys.Tab
                    If Not CloseEditor() Then Return True
                    MoveNextCell((keyData And Keys.Shift) = Keys.Shift)
                    Grid.Focus()
                Case Keys.Up, Keys.Down
                    Dim ri = _editorColumn.RealColumnEdit
                    If TypeOf ri Is RepositoryItemPopupBase OrElse TypeOf ri Is RepositoryItemSpinEdit OrElse TypeOf ri Is RepositoryItemMemoEdit Then Return False
                    If Not CloseEditor() Then Return True
                    If code = Keys.Up Then MovePrev() Else MoveNext()
                    Grid.Focus()
                Case Else
                    Return False
            End Select
            Return True
        End Function
        Private Sub MoveNextCell(back As Boolean)
            Dim vis = VisibleColumns.Where(Function(c) c.OptionsColumn.AllowFocus).ToList()
            If vis.Count = 0 Then Return
            Dim i = vis.IndexOf(_focusedColumn)
            If back Then
                If i > 0 Then
                    FocusedColumn = vis(i - 1)
                ElseIf _focusedHandle <> 0 Then
                    MovePrev() : FocusedColumn = vis(vis.Count - 1)
                End If
            ElseIf i < vis.Count - 1 Then
                FocusedColumn = vis(i + 1)
            Else
                Dim before = _focusedHandle
                MoveNext()
                If _focusedHandle <> before Then FocusedColumn = vis(0)
            End If
        End Sub
        Private Sub ToggleCheck(handle As Integer, col As GridColumn)
            If IsReadOnlyCell(col) Then Return
            Dim v = GetRowCellValue(handle, col.FieldName)
            SetCellCore(handle, col, Not (Not (v Is Nothing OrElse IsDBNull(v)) AndAlso CheckValue(v)))
        End Sub
        ' Types the first key into a newly opened text editor.
        Private Sub SendCharToEditor(ch As Char)
            If _editor Is Nothing OrElse IsReadOnlyCell(_editorColumn) Then Return
            Dim tb = FindTextBox(_editor)
            If tb Is Nothing Then Return
            ' an editor that takes no typed text (a lookup) handles the key itself
            If tb.ReadOnly Then _editor.SendKey(New KeyPressEventArgs(ch)) : Return
            tb.Text = ch.ToString()
            tb.SelectionStart = tb.Text.Length
        End Sub
        Private Shared Function FindTextBox(c As Control) As TextBoxBase
            If TypeOf c Is TextBoxBase Then Return DirectCast(c, TextBoxBase)
            For Each k As Control In c.Controls
                Dim t = FindTextBox(k)
                If t IsNot Nothing Then Return t
            Next
            Return Nothing
        End Function
        ' The click that opened a button editor presses the editor button under it, as if the editor had been there.
        Private Sub PressEditorButtonAt(pt As Point)
            Dim be = TryCast(_editor, ButtonEdit)
            If be Is Nothing Then Return
            Dim c = TryCast(be.GetChildAtPoint(New Point(pt.X - be.Left, pt.Y - be.Top)), EditorButtonControl)
            If c IsNot Nothing AndAlso c.Visible AndAlso c.Button.Enabled Then be.PerformClick(c.Button)
        End Sub

        '--- auto filter row and find panel -----------------------------------------------------------------------------------
        Private Sub ShowFilterEditor(col As GridColumn)
            HideFilterEditor()
            If col Is Nothing OrElse Not col.OptionsFilter.AllowAutoFilter OrElse Not col.OptionsFilter.AllowFilter Then Return
            _filterColumn = col
            ' The auto filter cell is edited with a plain TextBox for every column in this stub.
            ' DevExpress uses an in-place editor built from the column's repository item instead.
            _filterBox = New TextBox With {.BorderStyle = System.Windows.Forms.BorderStyle.None, .Text = col.AutoFilterText, .Font = RowFont()}
            AddHandler _filterBox.TextChanged, Sub(s, e) SetAutoFilter(_filterColumn, DirectCast(s, TextBox).Text)
            AddHandler _filterBox.KeyDown, AddressOf FilterKeyDown
            AddHandler _filterBox.Leave, Sub(s, e) Grid.BeginInvoke(New MethodInvoker(AddressOf HideFilterEditor))
            Grid.Controls.Add(_filterBox)
            Invalidate() : Grid.Update()
            _filterBox.Focus()
            _filterBox.SelectionStart = _filterBox.Text.Length
        End Sub
        Private Sub FilterKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Enter Then
                HideFilterEditor() : Grid.Focus() : FocusedRowHandle = 0
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                HideFilterEditor() : Grid.Focus()
                e.Handled = True
            End If
        End Sub
        Private Sub HideFilterEditor()
            If _filterBox Is Nothing Then Return
            Dim fb = _filterBox
            _filterBox = Nothing : _filterColumn = Nothing
            If fb.ContainsFocus AndAlso Grid IsNot Nothing Then Grid.Focus()
            If Grid IsNot Nothing Then Grid.Controls.Remove(fb)
            fb.Dispose()
        End Sub
        '--- mouse --------------------------------------------------------------------------------------------------------------
        Friend Sub OnMouseDown(e As MouseEventArgs)
            Dim hi = CalcHitInfo(e.Location)
            Select Case hi.HitTest
                Case GridHitTest.ColumnEdge
                    If OptionsCustomization.AllowColumnResizing AndAlso hi.Column.OptionsColumn.AllowSize Then
                        _resizeCol = hi.Column : _resizeX = e.X : _resizeW = hi.Column.Width
                    End If
                Case GridHitTest.Column
                    _pressCol = hi.Column : _pressX = e.X
                Case GridHitTest.RowAutoFilter
                    If hi.Column IsNot Nothing AndAlso CloseEditor() Then ShowFilterEditor(hi.Column)
                Case GridHitTest.RowCell, GridHitTest.RowIndicator
                    HideFilterEditor()
                    Dim h = hi.RowHandle
                    If IsMultiSelect AndAlso h >= 0 AndAlso e.Button = MouseButtons.Left Then
                        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                            SetSelected(h, Not IsRowSelected(h))
                        ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift AndAlso _focusedHandle >= 0 Then
                            For i = Math.Min(h, _focusedHandle) To Math.Max(h, _focusedHandle)
                                SetSelected(i, True)
                            Next
                        Else
                            ClearSelection() : SetSelected(h, True)
                        End If
                    End If
                    _mouseSelect = IsMultiSelect
                    Try
                        FocusedRowHandle = h
                    Finally
                        _mouseSelect = False
                    End Try
                    If _focusedHandle <> h Then Return
                    If hi.Column IsNot Nothing AndAlso hi.Column.OptionsColumn.AllowFocus Then FocusedColumn = hi.Column
                    If hi.HitTest <> GridHitTest.RowCell OrElse _focusedColumn IsNot hi.Column Then Return
                    Dim rc As New RowCellClickEventArgs(e, h, hi.Column, GetRowCellValue(h, hi.Column.FieldName))
                    RaiseEvent RowCellClick(Me, rc)
                    If rc.Handled OrElse e.Button <> MouseButtons.Left OrElse e.Clicks > 1 OrElse Not CanEditCell(h, hi.Column) Then Return
                    Dim ri = hi.Column.RealColumnEdit
                    If TypeOf ri Is RepositoryItemCheckEdit Then
                        ToggleCheck(h, hi.Column)
                    Else
                        ShowEditor()
                        PressEditorButtonAt(e.Location)
                    End If
            End Select
        End Sub
        Friend Sub OnMouseMove(e As MouseEventArgs)
            If _resizeCol IsNot Nothing Then
                Dim dx = e.X - _resizeX
                If OptionsView.ColumnAutoWidth Then
                    Dim total = VisibleColumns.Sum(Function(c) c.Width), avail = Math.Max(ContentWidth(), 1)
                    dx = CInt(dx * CDbl(total) / avail)
                End If
                _resizeCol.Width = Math.Max(_resizeCol.MinWidth, _resizeW + dx)
                Return
            End If
            Dim hi = CalcHitInfo(e.Location)
            Grid.Cursor = If(hi.HitTest = GridHitTest.ColumnEdge AndAlso OptionsCustomization.AllowColumnResizing, Cursors.VSplit, Cursors.Default)
        End Sub
        Friend Sub OnMouseUp(e As MouseEventArgs)
            If _resizeCol IsNot Nothing Then _resizeCol = Nothing : Return
            Dim col = _pressCol
            _pressCol = Nothing
            If col Is Nothing Then Return
            Dim hi = CalcHitInfo(e.Location)
            If Math.Abs(e.X - _pressX) > 5 Then
                If OptionsCustomization.AllowColumnMoving AndAlso col.OptionsColumn.AllowMove AndAlso hi.Column IsNot Nothing AndAlso hi.Column IsNot col Then
                    col.VisibleIndex = hi.Column.VisibleIndex
                End If
            ElseIf hi.Column Is col AndAlso e.Button = MouseButtons.Left AndAlso OptionsCustomization.AllowSort AndAlso col.OptionsColumn.AllowSort <> DefaultBoolean.False Then
                If CloseEditor() Then
                    col.SortOrder = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
                End If
            End If
        End Sub
        Friend Sub OnMouseWheel(e As MouseEventArgs)
            OnScroll(True, Math.Max(0, Math.Min(_topRow - Math.Sign(e.Delta) * 3, RowCount - RowSlots())))
        End Sub

        '--- keyboard ---------------------------------------------------------------------------------------------------------
        ' The grid's own navigation, after the KeyDown handlers.
        Friend Function ProcessGridKey(e As KeyEventArgs) As Boolean
            Select Case e.KeyCode
                Case Keys.Up
                    MovePrev()
                Case Keys.Down
                    MoveNext()
                Case Keys.PageUp
                    If _focusedHandle = GridControl.NewItemRowHandle Then FocusedRowHandle = Math.Max(DataRowCount - RowSlots(), 0) Else FocusedRowHandle = Math.Max(_focusedHandle - RowSlots() + 1, 0)
                Case Keys.PageDown
                    If _focusedHandle >= 0 Then FocusedRowHandle = Math.Min(_focusedHandle + RowSlots() - 1, DataRowCount - 1)
                Case Keys.Home
                    If e.Control Then FocusedRowHandle = 0 Else FocusedColumn = VisibleColumns.FirstOrDefault()
                Case Keys.End
                    If e.Control Then MoveLast() Else FocusedColumn = VisibleColumns.LastOrDefault()
                Case Keys.Left, Keys.Right
                    Dim vis = VisibleColumns, i = vis.IndexOf(_focusedColumn) + If(e.KeyCode = Keys.Left, -1, 1)
                    If i >= 0 AndAlso i < vis.Count Then FocusedColumn = vis(i)
                Case Keys.Tab
                    MoveNextCell(e.Shift)
                Case Keys.Enter
                    If Not OptionsBehavior.Editable Then Return False
                    If OptionsNavigation.EnterMoveNextColumn Then MoveNextCell(False) Else ShowEditor()
                Case Keys.F2
                    ShowEditor()
                Case Keys.Space
                    If Not (CanEditCell(_focusedHandle, _focusedColumn) AndAlso TypeOf _focusedColumn.RealColumnEdit Is RepositoryItemCheckEdit) Then Return False
                    ToggleCheck(_focusedHandle, _focusedColumn)
                Case Else
                    Return False
            End Select
            Return True
        End Function
        Friend Sub OnKeyPress(e As KeyPressEventArgs)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse _editor IsNot Nothing Then Return
            If Not CanEditCell(_focusedHandle, _focusedColumn) OrElse TypeOf _focusedColumn.RealColumnEdit Is RepositoryItemCheckEdit Then Return
            ShowEditor()
            SendCharToEditor(e.KeyChar)
            e.Handled = True
        End Sub

        '--- columns ----------------------------------------------------------------------------------------------------------
        Public Sub BestFitColumns()
            For Each c In VisibleColumns
                BestFitColumn(c)
            Next
        End Sub
        Friend Overrides Sub BestFitColumn(col As GridColumn)
            If Grid Is Nothing Then Return
            Dim w = TextRenderer.MeasureText(col.GetCaption(), HeaderFont(col)).Width + 16
            ' Only the first 1000 data rows are measured here. DevExpress measures all rows by
            ' default, because OptionsView.BestFitMaxRowCount starts at -1.
            Dim n = Math.Min(DataRowCount, 1000)
            For h = 0 To n - 1
                w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(h, col), RowFont()).Width + 10)
            Next
            col.Width = Math.Max(w, col.MinWidth)
        End Sub
        ' The column chooser: a small window with a check box per column.
        Public Sub ShowCustomization()
            If Grid Is Nothing Then Return
            Dim f As New Form With {.Text = "Kolonlar", .FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.Manual, .ShowInTaskbar = False}
            If Not CustomizationFormBounds.IsEmpty Then f.Bounds = CustomizationFormBounds Else f.Size = New Size(240, 320) : f.Location = Grid.PointToScreen(Point.Empty)
            Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            ' This stub's column chooser lists every column, with a check box that shows or hides
            ' it. The DevExpress Customization Form lists only hidden columns, which are dragged
            ' onto the column header panel to show them.
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.ShowInCustomizationForm).ToList()
            For Each c In cols
                list.Items.Add(c.GetCaption(), c.Visible)
            Next
            AddHandler list.ItemCheck, Sub(s, e) cols(e.Index).Visible = e.NewValue = CheckState.Checked
            f.Controls.Add(list)
            f.Show(Grid.FindForm())
        End Sub

        '--- export -----------------------------------------------------------------------------------------------------------
        ' The shown columns (caption, in order) and rows: display texts, or the raw values when values is True.
        Public Function GetPrintTable() As DataTable Implements DevExpress.XtraPrinting.IPrintable.GetPrintTable
            Return GetPrintTable(False)
        End Function
        Public Function GetPrintTable(values As Boolean) As DataTable
            Dim t As New DataTable(If(Name, "")), vis = VisibleColumns
            For i = 0 To vis.Count - 1
                Dim ft = GetFieldType(vis(i).FieldName)
                If Not values OrElse ft Is GetType(Byte()) OrElse ft Is GetType(Object) OrElse GetType(Image).IsAssignableFrom(ft) Then ft = GetType(String)
                t.Columns.Add("C" & i, ft).Caption = vis(i).GetCaption()
            Next
            For h = 0 To DataRowCount - 1
                Dim row = t.NewRow()
                For i = 0 To vis.Count - 1
                    If t.Columns(i).DataType Is GetType(String) AndAlso Not (values AndAlso GetFieldType(vis(i).FieldName) Is GetType(String)) Then
                        row(i) = GetRowCellDisplayText(h, vis(i))
                    Else
                        row(i) = If(GetRowCellValue(h, vis(i).FieldName), DBNull.Value)
                    End If
                Next
                t.Rows.Add(row)
            Next
            Return t
        End Function
        Private Shared Function IsValueMode(options As Object) As Boolean
            If options Is Nothing Then Return True
            Try
                Return CObj(options).TextExportMode.ToString() <> "Text"
            Catch ex As MissingMemberException
                Return True
            End Try
        End Function
        Private Sub Export(path As String, format As String, values As Boolean)
            CloseEditor()
            DevExpress.XtraPrinting.TableExport.Write(GetPrintTable(values), path, format, Nothing)
        End Sub
        Public Sub ExportToXls(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "xls", IsValueMode(options))
        End Sub
        Public Sub ExportToXlsx(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "xlsx", IsValueMode(options))
        End Sub
        Public Sub ExportToCsv(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "csv", options IsNot Nothing AndAlso IsValueMode(options))
        End Sub
        ''' <summary>
        ''' The options argument is ignored, and the shown rows go out as display text through
        ''' TableExport. DevExpress applies the given TextExportOptions, such as the separator.
        ''' </summary>
        Public Sub ExportToText(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "txt", False)
        End Sub
        ''' <summary>
        ''' The options argument is ignored, and the output is the same text table passed to
        ''' TableExport. DevExpress exports PDF through its printing system and applies the given
        ''' PdfExportOptions.
        ''' </summary>
        Public Sub ExportToPdf(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "pdf", False)
        End Sub
        ''' <summary>
        ''' The options argument is ignored, unlike DevExpress, which applies the given
        ''' RtfExportOptions.
        ''' </summary>
        Public Sub ExportToRtf(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "rtf", False)
        End Sub
        ''' <summary>
        ''' The options argument is ignored, unlike DevExpress, which applies the given
        ''' DocxExportOptions.
        ''' </summary>
        Public Sub ExportToDocx(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "docx", False)
        End Sub
        ''' <summary>
        ''' The options argument is ignored, unlike DevExpress, which applies the given
        ''' HtmlExportOptions.
        ''' </summary>
        Public Sub ExportToHtml(filePath As String, Optional options As Object = Nothing)
            Export(filePath, "html", False)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    ' A grid view whose columns are grouped under bands; the screens only pass it to exports, so it is a plain grid view.
    Public Class BandedGridView
        Inherits Grid.GridView
    End Class
End Namespace
