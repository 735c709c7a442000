' Stands for DevExpress (XtraEditors): forms, labels, buttons, group and panel controls with header buttons, split containers, dialogs.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Imitates DevExpress XtraEditors forms, labels, buttons, panels, group boxes, separators and
    ''' split containers by deriving from the matching WinForms controls and mapping each
    ''' AppearanceObject's Changed event onto native properties. GroupControl paints its own caption
    ''' bar and header buttons, records each button's rectangle while painting, and hit-tests those
    ''' rectangles on mouse move and click to raise CustomButtonClick. SplitContainerControl places
    ''' its two SplitGroupPanels itself from SplitterPosition, FixedPanel and PanelVisibility, and
    ''' drags the splitter while the left button is held over its own surface. XtraDialog hosts any
    ''' control in an XtraForm with a bottom row of dialog buttons.
    ''' </summary>
    Public Enum FormBorderEffect
        [Default] = 0
        None = 1
        Shadow = 2
        Glow = 3
    End Enum
    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    ''' <summary>
    ''' These settings are only stored values in this stub and change nothing, whereas in DevExpress
    ''' they act globally, for example DefaultFont becoming the default font of its controls.
    ''' </summary>
    Public Class WindowsFormsSettings
        Public Shared Property CompactUIMode As DefaultBoolean = DefaultBoolean.Default
        Public Shared Property DefaultFont As Font
        Public Shared Property AllowFormSkins As DefaultBoolean
    End Class

    ' A Form with the designer's DevExpress extras; it also runs the bar shortcuts of its bar managers.
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property IconOptions As New ImageOptionsBase
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' LookAndFeel, FormBorderEffect and AllowMdiBar are only stored in this stub, so no skin,
        ''' shadow or glow is drawn as DevExpress does.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowMdiBar As Boolean
        ' Key handlers registered by bar managers (shortcuts of bar items); one that returns True consumes the key.
        Friend ReadOnly ShortcutHandlers As New List(Of Func(Of Keys, Boolean))
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler IconOptions.Changed, AddressOf ApplyIcon
        End Sub
        Private Sub ApplyIcon(sender As Object, e As EventArgs)
            Try
                If IconOptions.Icon IsNot Nothing Then
                    Icon = IconOptions.Icon
                ElseIf IconOptions.Image IsNot Nothing Then
                    Icon = System.Drawing.Icon.FromHandle(New Bitmap(IconOptions.Image, 32, 32).GetHicon())
                End If
            Catch ex As Exception
            End Try
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            For Each h In ShortcutHandlers.ToArray()
                If h(keyData) Then Return True
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class XtraScrollableControl
        Inherits Panel
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AutoScroll = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    ' Shows a control in a modal dialog with the standard buttons.
    Public Class XtraDialog
        Public Shared Function Show(control As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Show(Nothing, control, caption, buttons)
        End Function
        Public Shared Function Show(control As Control, caption As String) As DialogResult
            Return Show(Nothing, control, caption, MessageBoxButtons.OKCancel)
        End Function
        Public Shared Function Show(owner As IWin32Window, control As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            Using f As New XtraForm With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False,
                                          .ShowInTaskbar = False, .StartPosition = If(owner Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)}
                Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36, .Padding = New Padding(4)}
                Dim results As DialogResult()
                Select Case buttons
                    Case MessageBoxButtons.OK : results = {DialogResult.OK}
                    Case MessageBoxButtons.YesNo : results = {DialogResult.Yes, DialogResult.No}
                    Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                    Case MessageBoxButtons.RetryCancel : results = {DialogResult.Retry, DialogResult.Cancel}
                    Case MessageBoxButtons.AbortRetryIgnore : results = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                    Case Else : results = {DialogResult.OK, DialogResult.Cancel}
                End Select
                For Each r In results.Reverse()
                    Dim b As New SimpleButton With {.Text = ButtonText(r), .DialogResult = r, .Width = 80}
                    bar.Controls.Add(b)
                    If r = DialogResult.OK OrElse r = DialogResult.Yes Then f.AcceptButton = b
                    If r = DialogResult.Cancel OrElse r = DialogResult.No Then f.CancelButton = b
                Next
                control.Dock = DockStyle.Fill
                f.ClientSize = New Size(Math.Max(control.Width, 300), control.Height + bar.Height + 8)
                f.Controls.Add(control)
                f.Controls.Add(bar)
                Dim res = f.ShowDialog(owner)
                f.Controls.Remove(control)
                Return res
            End Using
        End Function
        ''' <summary>
        ''' Captions are fixed Turkish strings in this stub, while DevExpress takes dialog button
        ''' captions from its localizer, which gives English by default.
        ''' </summary>
        Private Shared Function ButtonText(r As DialogResult) As String
            Select Case r
                Case DialogResult.OK : Return "Tamam"
                Case DialogResult.Cancel : Return "İptal"
                Case DialogResult.Yes : Return "Evet"
                Case DialogResult.No : Return "Hayır"
                Case DialogResult.Retry : Return "Yeniden Dene"
                Case DialogResult.Abort : Return "Durdur"
                Case Else : Return "Yoksay"
            End Select
        End Function
    End Class

    ' A label whose Appearance sets font, colours and alignment; sizes itself by AutoSizeMode.
    Public Class LabelControl
        Inherits Label
        Private _mode As LabelAutoSizeMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>
        ''' AllowHtmlString is stored but ignored here; DevExpress LabelControl renders HTML-like
        ''' tags in Text when it is True.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public ReadOnly Property ImageOptions As New ImageOptionsBase
        Public Sub New()
            AutoSize = True
            UseMnemonic = False
            BackColor = Color.Transparent
            AddHandler Appearance.Changed, AddressOf ApplyAppearance
            AddHandler ImageOptions.Changed, Sub() Image = ImageOptions.Image
        End Sub
        Private Sub ApplyAppearance(sender As Object, e As EventArgs)
            Appearance.ApplyTo(Me)
            TextAlign = Appearance.TextOptions.ContentAlignment
        End Sub
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _mode
            End Get
            Set(value As LabelAutoSizeMode)
                _mode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
                FitHeight()
            End Set
        End Property
        Private Sub FitHeight()
            If _mode <> LabelAutoSizeMode.Vertical OrElse Width <= 0 Then Return
            Dim h = TextRenderer.MeasureText(If(Text = "", " ", Text), Font, New Size(Width - Padding.Horizontal, Integer.MaxValue), TextFormatFlags.WordBreak).Height + Padding.Vertical
            If Height <> h Then Height = h
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : FitHeight()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : FitHeight()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e) : FitHeight()
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Inherits ImageOptionsBase
    End Class

    ' A push button with an image and Appearance colours.
    Public Class SimpleButton
        Inherits Button
        Private _tip As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' AppearanceHovered and AppearancePressed are never applied in this stub, while DevExpress
        ''' uses them for the hot and pressed states of the button.
        ''' </summary>
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property AllowFocus As Boolean = True
        Public Property PaintStyle As Integer
        Public Property SuperTip As SuperToolTip
        Public Sub New()
            UseVisualStyleBackColor = True
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               If Appearance.Options.UseBackColor Then UseVisualStyleBackColor = False
                                               If Appearance.Options.UseBorderColor Then FlatStyle = FlatStyle.Flat : FlatAppearance.BorderColor = Appearance.BorderColor
                                           End Sub
            AddHandler ImageOptions.Changed, Sub()
                                                 Image = ImageOptions.Image
                                                 TextImageRelation = TextImageRelation.ImageBeforeText
                                             End Sub
        End Sub
        Public Property ToolTip As String
            Get
                Return _tip
            End Get
            Set(value As String)
                _tip = If(value, "") : BaseEdit.ShowToolTip(Me, _tip)
            End Set
        End Property
    End Class

    ' A Panel with DevExpress border styles and appearance; ISupportInitialize for the designer.
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property AllowTouchScroll As Boolean
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me) : Invalidate()
                                           End Sub
        End Sub
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value : PerformLayout() : Invalidate()
            End Set
        End Property
        Protected ReadOnly Property BorderWidth As Integer
            Get
                Return If(_border = BorderStyles.NoBorder, 0, 1)
            End Get
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ContentImage IsNot Nothing Then
                Dim r = DisplayRectangle
                e.Graphics.DrawImage(ContentImage, r.X + (r.Width - ContentImage.Width) \ 2, r.Y + (r.Height - ContentImage.Height) \ 2, ContentImage.Width, ContentImage.Height)
            End If
            If BorderWidth > 0 Then
                Using p As New Pen(If(Appearance.Options.UseBorderColor, Appearance.BorderColor, Color.FromArgb(200, 200, 200)))
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Dim bw = BorderWidth
                Return New Rectangle(r.X + bw, r.Y + bw, Math.Max(0, r.Width - 2 * bw), Math.Max(0, r.Height - 2 * bw))
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A panel with a caption bar; custom header buttons raise CustomButtonClick.
    Public Class GroupControl
        Inherits PanelControl
        Private _showCaption As Boolean = True
        Private _hot As ButtonsPanelControl.GroupBoxButton
        Private ReadOnly _buttonRects As New Dictionary(Of ButtonsPanelControl.GroupBoxButton, Rectangle)
        Public ReadOnly Property CustomHeaderButtons As New ButtonsPanelControl.BaseButtonCollection
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Property GroupStyle As GroupStyle
        Public ReadOnly Property CaptionImageOptions As New ImageOptionsBase
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property CaptionLocation As Integer
        Public Event CustomButtonClick As DevExpress.XtraBars.Docking2010.BaseButtonEventHandler
        ''' <summary>
        ''' CustomButtonChecked is never raised here, and clicking a CheckButton does not toggle
        ''' IsChecked, whereas DevExpress toggles check-style header buttons and raises this event.
        ''' </summary>
        Public Event CustomButtonChecked As DevExpress.XtraBars.Docking2010.BaseButtonEventHandler
        Public Sub New()
            AddHandler CustomHeaderButtons.CollectionChanged, Sub() Invalidate()
            AddHandler CaptionImageOptions.Changed, Sub() Invalidate()
            AddHandler AppearanceCaption.Changed, Sub() Invalidate()
        End Sub
        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value : PerformLayout() : Invalidate()
            End Set
        End Property
        Protected ReadOnly Property CaptionHeight As Integer
            Get
                Return If(_showCaption, Math.Max(Font.Height + 10, If(CaptionImageOptions.Image IsNot Nothing, Math.Min(CaptionImageOptions.Image.Height, 32) + 6, 0)), 0)
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Dim ch = CaptionHeight
                Return New Rectangle(r.X, r.Y + ch, r.Width, Math.Max(0, r.Height - ch))
            End Get
        End Property
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e) : PerformLayout() : Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _buttonRects.Clear()
            If Not _showCaption Then Return
            Dim g = e.Graphics
            Dim ch = CaptionHeight
            Dim head As New Rectangle(0, 0, Width, ch)
            Dim back = If(AppearanceCaption.Options.UseBackColor, AppearanceCaption.BackColor, Color.FromArgb(240, 240, 240))
            Using b As New SolidBrush(back)
                g.FillRectangle(b, head)
            End Using
            Using p As New Pen(Color.FromArgb(200, 200, 200))
                g.DrawLine(p, 0, ch - 1, Width, ch - 1)
            End Using
            Dim x = 6
            Dim img = CaptionImageOptions.Image
            If img IsNot Nothing Then
                Dim s = Math.Min(Math.Min(img.Height, ch - 4), 32)
                g.DrawImage(img, New Rectangle(x, (ch - s) \ 2, s, s)) : x += s + 4
            End If
            Dim f = If(AppearanceCaption.Options.UseFont AndAlso AppearanceCaption.Font IsNot Nothing, AppearanceCaption.Font, Font)
            Dim fore = If(AppearanceCaption.Options.UseForeColor, AppearanceCaption.ForeColor, ForeColor)
            Dim btns = CustomHeaderButtons.OfType(Of ButtonsPanelControl.GroupBoxButton).Where(Function(b) b.Visible).ToList()
            If CustomHeaderButtonsLocation = GroupElementLocation.BeforeText Then x = DrawButtons(g, btns, x, ch) + 4
            Dim tw = TextRenderer.MeasureText(Text, f).Width
            TextRenderer.DrawText(g, Text, f, New Rectangle(x, 0, Math.Max(0, Width - x - 4), ch), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            x += tw + 6
            If CustomHeaderButtonsLocation <> GroupElementLocation.BeforeText Then DrawButtons(g, btns, x, ch)
        End Sub
        Private Function DrawButtons(g As Graphics, btns As List(Of ButtonsPanelControl.GroupBoxButton), x As Integer, ch As Integer) As Integer
            For Each b In btns
                Dim img = b.ImageOptions.Image
                Dim w = If(b.Width > 0, b.Width, If(img IsNot Nothing, Math.Min(img.Width, 20) + 6, 0) + If(b.UseCaption AndAlso b.Caption <> "", TextRenderer.MeasureText(b.Caption, Font).Width + 8, 0))
                w = Math.Max(w, 20)
                Dim r As New Rectangle(x, 2, w, ch - 5)
                _buttonRects(b) = r
                If b Is _hot Then
                    Using br As New SolidBrush(Color.FromArgb(220, 232, 246))
                        g.FillRectangle(br, r)
                    End Using
                End If
                Using p As New Pen(Color.FromArgb(180, 180, 180))
                    g.DrawRectangle(p, r)
                End Using
                Dim ix = r.X + 3
                If img IsNot Nothing Then
                    Dim s = Math.Min(Math.Min(img.Height, r.Height - 4), 20)
                    g.DrawImage(img, New Rectangle(ix, r.Y + (r.Height - s) \ 2, s, s)) : ix += s + 3
                End If
                If b.UseCaption AndAlso b.Caption <> "" Then TextRenderer.DrawText(g, b.Caption, Font, New Rectangle(ix, r.Y, r.Right - ix, r.Height), If(b.Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
                x += w + 3
            Next
            Return x
        End Function
        Private Function ButtonAt(p As Point) As ButtonsPanelControl.GroupBoxButton
            For Each kv In _buttonRects
                If kv.Value.Contains(p) Then Return kv.Key
            Next
            Return Nothing
        End Function
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim b = ButtonAt(e.Location)
            If b IsNot _hot Then _hot = b : Invalidate(New Rectangle(0, 0, Width, CaptionHeight))
            Cursor = If(b IsNot Nothing, Cursors.Hand, Cursors.Default)
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _hot IsNot Nothing Then _hot = Nothing : Invalidate()
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim b = ButtonAt(e.Location)
            If b IsNot Nothing AndAlso b.Enabled AndAlso e.Button = MouseButtons.Left Then PerformButtonClick(b)
        End Sub
        ' Raises CustomButtonClick for a header button.
        Public Sub PerformButtonClick(button As ButtonPanel.IBaseButton)
            RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.BaseButtonEventArgs(button))
        End Sub
    End Class

    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize
        Public Property LineColor As Color = Color.FromArgb(200, 200, 200)
        Public Property LineThickness As Integer = 1
        Public Property LineOrientation As Orientation = Orientation.Horizontal
        Public Property AutoSizeMode As Boolean
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            Padding = New Padding(9)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(LineColor, LineThickness)
                If LineOrientation = Orientation.Horizontal Then
                    e.Graphics.DrawLine(p, Padding.Left, Height \ 2, Width - Padding.Right, Height \ 2)
                Else
                    e.Graphics.DrawLine(p, Width \ 2, Padding.Top, Width \ 2, Height - Padding.Bottom)
                End If
            End Using
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum SplitFixedPanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum
    Public Enum SplitPanelVisibility
        Both = 0
        Panel1 = 1
        Panel2 = 2
    End Enum
    Public Class SplitGroupPanel
        Inherits PanelControl
        Public Property ShowCaption As Boolean
        Public Sub New()
            BorderStyle = BorderStyles.NoBorder
        End Sub
    End Class

    ' Two panels with a movable splitter between them (side by side unless Horizontal is False).
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private _pos As Integer = 100, _horizontal As Boolean = True, _drag As Boolean, _visibility As SplitPanelVisibility
        Private Const SplitterSize As Integer = 6
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public Property FixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1
        Public Property IsSplitterFixed As Boolean
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Event SplitterPositionChanged As EventHandler
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            Controls.Add(Panel1) : Controls.Add(Panel2)
        End Sub
        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value : LayoutPanels()
            End Set
        End Property
        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return _visibility
            End Get
            Set(value As SplitPanelVisibility)
                _visibility = value : LayoutPanels()
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return _pos
            End Get
            Set(value As Integer)
                If value = _pos Then Return
                _pos = Math.Max(0, value) : LayoutPanels()
                RaiseEvent SplitterPositionChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private ReadOnly Property Extent As Integer
            Get
                Return If(_horizontal, Width, Height)
            End Get
        End Property
        ' Size of Panel1 along the split direction.
        Private Function FirstSize() As Integer
            Dim p = If(FixedPanel = SplitFixedPanel.Panel2, Extent - SplitterSize - _pos, _pos)
            Return Math.Max(0, Math.Min(p, Extent - SplitterSize))
        End Function
        Private Sub LayoutPanels()
            If Panel1 Is Nothing OrElse Panel2 Is Nothing Then Return
            Panel1.Visible = _visibility <> SplitPanelVisibility.Panel2
            Panel2.Visible = _visibility <> SplitPanelVisibility.Panel1
            If _visibility = SplitPanelVisibility.Panel1 Then Panel1.Bounds = ClientRectangle : Return
            If _visibility = SplitPanelVisibility.Panel2 Then Panel2.Bounds = ClientRectangle : Return
            Dim f = FirstSize()
            If _horizontal Then
                Panel1.Bounds = New Rectangle(0, 0, f, Height)
                Panel2.Bounds = New Rectangle(f + SplitterSize, 0, Math.Max(0, Width - f - SplitterSize), Height)
            Else
                Panel1.Bounds = New Rectangle(0, 0, Width, f)
                Panel2.Bounds = New Rectangle(0, f + SplitterSize, Width, Math.Max(0, Height - f - SplitterSize))
            End If
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e) : LayoutPanels()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : LayoutPanels()
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not IsSplitterFixed AndAlso e.Button = MouseButtons.Left Then _drag = True : Capture = True
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Cursor = If(IsSplitterFixed, Cursors.Default, If(_horizontal, Cursors.VSplit, Cursors.HSplit))
            If Not _drag Then Return
            Dim f = Math.Max(0, Math.Min(If(_horizontal, e.X, e.Y), Extent - SplitterSize))
            SplitterPosition = If(FixedPanel = SplitFixedPanel.Panel2, Extent - SplitterSize - f, f)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e) : _drag = False : Capture = False
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            LayoutPanels()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
        Property Caption As String
        Property Visible As Boolean
        Property Enabled As Boolean
        Property Tag As Object
    End Interface
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl
    Public Class ButtonImageOptions
        Inherits ImageOptionsBase
    End Class
    ' A button in a GroupControl caption.
    Public Class GroupBoxButton
        Implements ButtonPanel.IBaseButton
        Public Property Caption As String = "" Implements ButtonPanel.IBaseButton.Caption
        Public Property Visible As Boolean = True Implements ButtonPanel.IBaseButton.Visible
        Public Property Enabled As Boolean = True Implements ButtonPanel.IBaseButton.Enabled
        Public Property Tag As Object Implements ButtonPanel.IBaseButton.Tag
        Public Property UseCaption As Boolean = True
        Public Property ToolTip As String = ""
        Public Property Width As Integer = -1
        Public Property Style As DevExpress.XtraBars.Docking2010.ButtonStyle
        Public Property IsChecked As Boolean
        Public Property GroupIndex As Integer = -1
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property ImageOptions As New ButtonImageOptions
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As DevExpress.XtraBars.Docking2010.ButtonStyle,
                       toolTip As String, width As Integer, enabled As Boolean, superTip As SuperToolTip, useImage As Boolean, isChecked As Boolean,
                       visible As Boolean, tag As Object, groupIndex As Integer)
            Me.Caption = If(caption, "") : Me.UseCaption = useCaption : Me.Style = style : Me.ToolTip = If(toolTip, "") : Me.Width = width
            Me.Enabled = enabled : Me.SuperTip = superTip : Me.IsChecked = isChecked : Me.Visible = visible : Me.Tag = tag : Me.GroupIndex = groupIndex
            If imageOptions IsNot Nothing AndAlso useImage Then Me.ImageOptions.Image = imageOptions.Image
        End Sub
    End Class
    Public Class BaseButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of ButtonPanel.IBaseButton)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(buttons As ButtonPanel.IBaseButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As ButtonPanel.IBaseButton)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton = 0
        CheckButton = 1
    End Enum
    Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As DevExpress.XtraEditors.ButtonPanel.IBaseButton
        Public Sub New(button As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub BaseButtonEventHandler(sender As Object, e As BaseButtonEventArgs)
End Namespace
