' Stands for DevExpress (XtraTab, XtraLayout, XtraScheduler.DateNavigator): tab control with header buttons, layout control, calendar.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraTab
    Public Enum TabHeaderLocation
        Top = 0
        Left = 1
        Right = 2
        Bottom = 3
    End Enum
    Public Enum TabOrientation
        [Default] = 0
        Horizontal = 1
        Vertical = 2
    End Enum

    ' A page of an XtraTabControl; PageVisible hides its header.
    <ToolboxItem(False)>
    Public Class XtraTabPage
        Inherits Panel
        Private _visible As Boolean = True
        Public ReadOnly Property ImageOptions As New ImageOptionsBase
        ''' <summary>
        ''' Appearance and Tooltip are kept but never used in this stub, so page appearance has no
        ''' effect on painting and hovering a header shows no hint. The library's XtraTabPage
        ''' applies both to its tab header.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Tooltip As String = ""
        Public Property TabPageWidth As Integer
        Friend Owner As XtraTabControl
        Public Sub New()
            MyBase.Visible = False
            AddHandler ImageOptions.Changed, Sub() Owner?.PerformLayout()
        End Sub
        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                Owner?.OnPageVisibleChanged(Me)
            End Set
        End Property
        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Owner?.PerformLayout() : Owner?.Invalidate()
        End Sub
    End Class

    Public Class XtraTabPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)
        Private ReadOnly _owner As XtraTabControl
        Public Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub
        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
        Public Overloads Function Add(text As String) As XtraTabPage
            Dim p As New XtraTabPage With {.Text = text}
            Add(p)
            Return p
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            If item.Parent IsNot _owner Then _owner.Controls.Add(item)
            _owner.OnPagesChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim p = Me(index)
            MyBase.RemoveItem(index)
            p.Owner = Nothing : _owner.Controls.Remove(p)
            _owner.OnPagesChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each p In Me.ToArray()
                p.Owner = Nothing : _owner.Controls.Remove(p)
            Next
            MyBase.ClearItems()
            _owner.OnPagesChanged()
        End Sub
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)
    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs
        Public Property Cancel As Boolean
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub
    End Class
    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    ' Tabs: a header strip (top or left) and the selected page; custom header buttons raise CustomHeaderButtonClick.
    Public Class XtraTabControl
        Inherits Control
        Implements ISupportInitialize
        Private _selected, _pending As XtraTabPage, _init As Integer, _showHeader As DefaultBoolean = DefaultBoolean.Default, _location As TabHeaderLocation
        Private ReadOnly _tabRects As New Dictionary(Of Object, Rectangle)
        Public ReadOnly Property TabPages As XtraTabPageCollection
        Public ReadOnly Property CustomHeaderButtons As New Buttons.CustomHeaderButtonCollection
        ''' <summary>
        ''' HeaderOrientation, BorderStyle, BorderStylePage, HeaderAutoFill,
        ''' ClosePageButtonShowMode, AppearancePage and LookAndFeel are stored but never read in
        ''' this stub. OnPaint always draws horizontal text inside fixed grey borders, tabs never
        ''' stretch to fill the strip, and no close buttons appear. The library's XtraTabControl
        ''' applies these settings. Here ClosePageButtonShowMode is a plain Integer rather than the
        ''' library's enum.
        ''' </summary>
        Public Property HeaderOrientation As TabOrientation
        Public Property BorderStyle As BorderStyles
        Public Property BorderStylePage As BorderStyles
        Public Property HeaderAutoFill As DefaultBoolean
        Public ReadOnly Property AppearancePage As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ClosePageButtonShowMode As Integer
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler
        Public Event CustomHeaderButtonClick As ViewInfo.CustomHeaderButtonEventHandler
        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.Selectable, True)
            AddHandler CustomHeaderButtons.CollectionChanged, Sub() Invalidate()
        End Sub
        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return _location
            End Get
            Set(value As TabHeaderLocation)
                _location = value : PerformLayout() : Invalidate()
            End Set
        End Property
        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showHeader
            End Get
            Set(value As DefaultBoolean)
                _showHeader = value : PerformLayout() : Invalidate()
            End Set
        End Property
        Private ReadOnly Property HeaderShown As Boolean
            Get
                Return _showHeader <> DefaultBoolean.False
            End Get
        End Property
        Private ReadOnly Property VisiblePages As List(Of XtraTabPage)
            Get
                Return TabPages.Where(Function(p) p.PageVisible).ToList()
            End Get
        End Property
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return _selected
            End Get
            Set(value As XtraTabPage)
                If value Is _selected Then Return
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then _pending = value : Return
                If value IsNot Nothing AndAlso Not value.PageVisible Then Return
                _pending = Nothing
                If _init = 0 Then
                    Dim ce As New TabPageChangingEventArgs(_selected, value)
                    RaiseEvent SelectedPageChanging(Me, ce)
                    If ce.Cancel Then Return
                End If
                Dim prev = _selected
                _selected = value
                ShowSelected()
                If _init = 0 Then RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, value))
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return If(_selected Is Nothing, -1, TabPages.IndexOf(_selected))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property
        Private Sub ShowSelected()
            For Each p In TabPages
                p.Visible = p Is _selected
            Next
            If _selected IsNot Nothing Then _selected.Bounds = DisplayRectangle : _selected.BringToFront()
            Invalidate()
        End Sub
        Friend Sub OnPagesChanged()
            If _pending IsNot Nothing AndAlso TabPages.Contains(_pending) Then
                SelectedTabPage = _pending
            ElseIf _selected Is Nothing OrElse Not TabPages.Contains(_selected) OrElse Not _selected.PageVisible Then
                Dim first = VisiblePages.FirstOrDefault()
                If _selected IsNot Nothing AndAlso Not TabPages.Contains(_selected) Then _selected = Nothing
                SelectedTabPage = first
            End If
            ShowSelected() : PerformLayout()
        End Sub
        Friend Sub OnPageVisibleChanged(p As XtraTabPage)
            If p Is _selected AndAlso Not p.PageVisible Then
                Dim vis = VisiblePages
                _selected = Nothing
                SelectedTabPage = vis.FirstOrDefault()
                If _selected Is Nothing Then ShowSelected()
            ElseIf _selected Is Nothing AndAlso p.PageVisible Then
                SelectedTabPage = p
            End If
            Invalidate()
        End Sub
        Private ReadOnly Property HeaderSize As Integer
            Get
                If Not HeaderShown Then Return 0
                If _location = TabHeaderLocation.Left OrElse _location = TabHeaderLocation.Right Then
                    Dim w = 60
                    For Each p In VisiblePages
                        w = Math.Max(w, TabWidth(p))
                    Next
                    Return w
                End If
                Return Font.Height + 12
            End Get
        End Property
        Private Function TabWidth(p As XtraTabPage) As Integer
            If p.TabPageWidth > 0 Then Return p.TabPageWidth
            Return TextRenderer.MeasureText(p.Text, Font).Width + 16 + If(p.ImageOptions.Image IsNot Nothing, 20, 0)
        End Function
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim h = HeaderSize
                Select Case _location
                    Case TabHeaderLocation.Left : Return New Rectangle(h + 1, 1, Math.Max(0, Width - h - 2), Math.Max(0, Height - 2))
                    Case TabHeaderLocation.Right : Return New Rectangle(1, 1, Math.Max(0, Width - h - 2), Math.Max(0, Height - 2))
                    Case TabHeaderLocation.Bottom : Return New Rectangle(1, 1, Math.Max(0, Width - 2), Math.Max(0, Height - h - 2))
                    Case Else : Return New Rectangle(1, h + 1, Math.Max(0, Width - 2), Math.Max(0, Height - h - 2))
                End Select
            End Get
        End Property
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _selected IsNot Nothing Then _selected.Bounds = DisplayRectangle
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            _tabRects.Clear()
            Dim content = DisplayRectangle
            Using p As New Pen(Color.FromArgb(190, 190, 190))
                g.DrawRectangle(p, content.X - 1, content.Y - 1, content.Width + 1, content.Height + 1)
            End Using
            If Not HeaderShown Then Return
            Dim vertical = _location = TabHeaderLocation.Left OrElse _location = TabHeaderLocation.Right
            Dim hs = HeaderSize
            Dim pos = 2
            For Each pg In VisiblePages
                Dim r As Rectangle
                If vertical Then
                    r = New Rectangle(If(_location = TabHeaderLocation.Left, 0, Width - hs), pos, hs, Font.Height + 12) : pos += r.Height
                Else
                    Dim w = TabWidth(pg)
                    r = New Rectangle(pos, If(_location = TabHeaderLocation.Bottom, Height - hs, 0), w, hs) : pos += w
                End If
                _tabRects(pg) = r
                Dim sel = pg Is _selected
                Using b As New SolidBrush(If(sel, If(pg.BackColor.IsEmpty, SystemColors.Window, pg.BackColor), Color.FromArgb(235, 235, 235)))
                    g.FillRectangle(b, r)
                End Using
                Using pen As New Pen(Color.FromArgb(190, 190, 190))
                    g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
                If sel Then
                    Using pen As New Pen(SystemColors.Highlight, 2)
                        If vertical Then g.DrawLine(pen, r.X + 1, r.Y + 1, r.X + 1, r.Bottom - 2) Else g.DrawLine(pen, r.X + 1, r.Y + 1, r.Right - 2, r.Y + 1)
                    End Using
                End If
                Dim x = r.X + 8
                If pg.ImageOptions.Image IsNot Nothing Then
                    g.DrawImage(pg.ImageOptions.Image, New Rectangle(x, r.Y + (r.Height - 16) \ 2, 16, 16)) : x += 20
                End If
                TextRenderer.DrawText(g, pg.Text, Font, New Rectangle(x, r.Y, r.Right - x, r.Height), If(pg.Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            Next
            ' custom header buttons after the tabs
            For Each hb In CustomHeaderButtons.Where(Function(b) b.Visible)
                Dim w = If(hb.Width > 0, hb.Width, TextRenderer.MeasureText(hb.Caption, Font).Width + 10 + If(hb.Image IsNot Nothing, 20, 0))
                Dim r As Rectangle
                If vertical Then
                    r = New Rectangle(If(_location = TabHeaderLocation.Left, 0, Width - hs), pos + 4, hs, Font.Height + 10) : pos += r.Height + 4
                Else
                    r = New Rectangle(Width - w - 4, If(_location = TabHeaderLocation.Bottom, Height - hs, 0) + 2, w, hs - 4)
                End If
                _tabRects(hb) = r
                Using pen As New Pen(Color.FromArgb(170, 170, 170))
                    g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
                Dim x = r.X + 4
                If hb.Image IsNot Nothing Then g.DrawImage(hb.Image, New Rectangle(x, r.Y + (r.Height - 16) \ 2, 16, 16)) : x += 20
                TextRenderer.DrawText(g, hb.Caption, Font, New Rectangle(x, r.Y, r.Right - x, r.Height), If(hb.Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            Next
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            For Each kv In _tabRects
                If Not kv.Value.Contains(e.Location) Then Continue For
                If TypeOf kv.Key Is XtraTabPage Then
                    If DirectCast(kv.Key, XtraTabPage).Enabled Then SelectedTabPage = DirectCast(kv.Key, XtraTabPage)
                ElseIf DirectCast(kv.Key, Buttons.CustomHeaderButton).Enabled Then
                    PerformHeaderButtonClick(DirectCast(kv.Key, Buttons.CustomHeaderButton))
                End If
                Return
            Next
        End Sub
        Public Sub PerformHeaderButtonClick(button As Buttons.CustomHeaderButton)
            RaiseEvent CustomHeaderButtonClick(Me, New ViewInfo.CustomHeaderButtonEventArgs(button, _selected))
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = (Keys.Control Or Keys.Tab) OrElse keyData = (Keys.Control Or Keys.Shift Or Keys.Tab) Then
                Dim vis = VisiblePages
                If vis.Count > 1 Then
                    Dim i = vis.IndexOf(_selected) + If((keyData And Keys.Shift) = Keys.Shift, -1, 1)
                    SelectedTabPage = vis((i + vis.Count) Mod vis.Count)
                    Return True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            ShowSelected()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab.Buttons
    Public Class CustomHeaderButton
        Inherits EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            MyBase.New(kind)
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, imageOptions As EditorButtonImageOptions,
                       appearance As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip)
            MyBase.New(kind, caption, width, enabled, visible, False, imageOptions, Nothing, appearance, Nothing, Nothing, Nothing, toolTip, tag, superTip, ToolTipAnchor.Default)
        End Sub
    End Class
    Public Class CustomHeaderButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of CustomHeaderButton)
        ''' <summary>
        ''' This stub raises CollectionChanged only from InsertItem. Remove and Clear raise nothing,
        ''' so the owning XtraTabControl does not invalidate when buttons are taken away, and the
        ''' stale button stays drawn until another repaint. The library control refreshes its header
        ''' whenever its custom header buttons change.
        ''' </summary>
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(buttons As CustomHeaderButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As CustomHeaderButton)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab.ViewInfo
    Public Class CustomHeaderButtonEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As Buttons.CustomHeaderButton
        Public ReadOnly Property ActivePage As XtraTabPage
        Public Sub New(button As Buttons.CustomHeaderButton, activePage As XtraTabPage)
            Me.Button = button : Me.ActivePage = activePage
        End Sub
    End Class
    Public Delegate Sub CustomHeaderButtonEventHandler(sender As Object, e As CustomHeaderButtonEventArgs)
End Namespace

Namespace DevExpress.XtraLayout
    Public Class LayoutControlItem
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property Control As Control
        Public Property Name As String = ""
        Friend Label As Label
    End Class

    ' Lays its items out top to bottom, each control at full width with its caption at the left.
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Items As New List(Of LayoutControlItem)
        Public Sub New()
            Padding = New Padding(6)
        End Sub
        Public Function AddItem(text As String, control As Control) As LayoutControlItem
            Dim it As New LayoutControlItem With {.Text = If(text, ""), .Control = control}
            it.Label = New Label With {.Text = it.Text, .AutoSize = True}
            Items.Add(it)
            Controls.Add(it.Label) : Controls.Add(control)
            PerformLayout()
            Return it
        End Function
        ''' <summary>
        ''' This stub has only one column, in insertion order, with no groups, tabs, splitters or
        ''' customization. Each control keeps its own height and is stretched to the width left
        ''' beside the widest visible caption. The library's LayoutControl arranges items in a tree
        ''' of groups, rows and columns. For example, with Padding 6 and captions whose preferred
        ''' widths are 40 and 70, labelW = 70 + 6 = 76. Both controls then start at x = 82, and a
        ''' 200-wide panel gives each a width of 200 - 12 - 76 = 112.
        ''' </summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim labelW = Items.Where(Function(i) i.TextVisible AndAlso i.Text <> "").Select(Function(i) i.Label.PreferredWidth + 6).DefaultIfEmpty(0).Max()
            Dim y = Padding.Top
            For Each it In Items
                it.Label.Visible = it.TextVisible AndAlso it.Text <> ""
                If it.Label.Visible Then it.Label.Location = New Point(Padding.Left, y + 3)
                it.Control.Dock = DockStyle.None
                it.Control.SetBounds(Padding.Left + labelW, y, Math.Max(10, ClientSize.Width - Padding.Horizontal - labelW), it.Control.Height)
                y += it.Control.Height + 6
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraScheduler
    Public Class CalendarAppearance
        Public ReadOnly Property DayCellSpecial As New AppearanceObject
        Public ReadOnly Property DayCell As New AppearanceObject
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    ' A calendar to pick a date: EditValue (a Date) changes when a day is clicked; arrow keys move the day.
    Public Class DateNavigator
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _cal As MonthCalendar
        Private _value As Object, _updating As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property CalendarAppearance As New CalendarAppearance
        ''' <summary>
        ''' CalendarAppearance, CalendarTimeProperties, CalendarView and BorderStyle are stored only
        ''' and never applied to the MonthCalendar. Likewise, the Window back colour set on
        ''' Appearance does not reach the calendar. In the library, these settings change how the
        ''' navigator is drawn.
        ''' </summary>
        Public ReadOnly Property CalendarTimeProperties As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
        Public Property CalendarView As DevExpress.XtraEditors.Repository.CalendarView
        Public Property BorderStyle As BorderStyles
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            ' The stub wraps a WinForms MonthCalendar limited to a single selected day. The
            ' library's DateNavigator draws its own calendar and lets the user select a range of
            ' dates.
            _cal = New MonthCalendar With {.MaxSelectionCount = 1, .Dock = DockStyle.Fill}
            Controls.Add(_cal)
            Appearance.BackColor = SystemColors.Window
            AddHandler _cal.DateChanged, Sub(s, e)
                                             If Not _updating Then EditValue = e.Start.Date
                                         End Sub
            AddHandler _cal.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _cal.KeyUp, Sub(s, e) OnKeyUp(e)
        End Sub
        Public Property FirstDayOfWeek As DayOfWeek
            Get
                ' System.DayOfWeek counts from Sunday = 0, while Windows.Forms.Day counts from
                ' Monday = 0. The two properties therefore shift by one in opposite directions.
                ' Setting DayOfWeek.Sunday (0) stores (0 + 6) Mod 7 = 6, which is Day.Sunday, and
                ' reading it back gives (6 + 1) Mod 7 = 0, which is Sunday again.
                Return CType((CInt(_cal.FirstDayOfWeek) + 1) Mod 7, DayOfWeek)
            End Get
            Set(value As DayOfWeek)
                _cal.FirstDayOfWeek = CType((CInt(value) + 6) Mod 7, Day)
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return If(TypeOf _value Is Date, CDate(_value), Date.Today)
            End Get
            Set(value As Date)
                If value.Year > 1 Then EditValue = value
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim d As Date
                If TypeOf value Is Date Then
                    d = CDate(value)
                ElseIf value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Date.TryParse(Convert.ToString(value), d) Then
                Else
                    Return
                End If
                If TypeOf _value Is Date AndAlso CDate(_value) = d Then Return
                _value = d
                _updating = True
                Try
                    ' A date outside the MonthCalendar's MinDate..MaxDate is still stored in
                    ' _value and still raises EditValueChanged. However, the calendar keeps
                    ' showing its previous day. The _updating flag stops the DateChanged handler
                    ' from writing SetDate's own change back into EditValue.
                    If d >= _cal.MinDate AndAlso d <= _cal.MaxDate Then _cal.SetDate(d)
                Finally
                    _updating = False
                End Try
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e) : _cal.Focus()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
