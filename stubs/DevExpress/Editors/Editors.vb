' Stands for DevExpress (XtraEditors): the data editors (BaseEdit, TextEdit, ButtonEdit, MemoEdit, CalcEdit, SpinEdit, DateEdit, ComboBoxEdit, LookUpEdit ...).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' Base of all editors: a value (EditValue), settings (Properties, shared with a repository item when created by it), events.
    <ToolboxItem(True)>
    Public Class BaseEdit
        Inherits Control
        Private _props As RepositoryItem
        Private _value As Object
        Private Shared ReadOnly _tips As New ToolTip
        Protected Updating As Integer
        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' Handlers get a plain CancelEventArgs here, so they see no old or new value, unlike
        ''' DevExpress, where EditValueChanging passes ChangingEventArgs carrying OldValue and
        ''' NewValue besides Cancel.
        ''' </summary>
        Public Event EditValueChanging As CancelEventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property IsModified As Boolean
        Public Property InplaceType As Integer
        ''' <summary>
        ''' A fresh UserLookAndFeel that nothing in these editors reads: OnPaint and the button
        ''' controls draw with fixed colours, so a skin or style set through it changes nothing on
        ''' screen, unlike DevExpress, whose editors paint with the chosen skin.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Private _superTip As SuperToolTip, _toolTip As String = ""

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.StandardDoubleClick, True)
            _props = CreateProperties()
            AddHandler _props.PropertiesChanged, AddressOf Properties_Changed
            MyBase.BackColor = SystemColors.Window
            Size = DefaultSize
        End Sub
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property
        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property
        ' Makes this editor work on the given repository item (settings shared, item events raised).
        Protected Friend Sub SetProperties(item As RepositoryItem)
            If item Is Nothing OrElse item Is _props Then Return
            RemoveHandler _props.PropertiesChanged, AddressOf Properties_Changed
            _props = item
            AddHandler _props.PropertiesChanged, AddressOf Properties_Changed
            OnPropertiesChanged()
        End Sub
        Private Sub Properties_Changed(sender As Object, e As EventArgs)
            If IsDisposed Then Return
            OnPropertiesChanged()
        End Sub
        ' Applies the settings of Properties to the inner controls and the shown text.
        Protected Overridable Sub OnPropertiesChanged()
            ' Tab stops go to the inner control when there is one (so Shift+Tab does not stick on the editor).
            SetStyle(ControlStyles.Selectable, _props.AllowFocused)
            Dim t = FocusTarget
            TabStop = _props.AllowFocused AndAlso t Is Nothing
            If t IsNot Nothing Then t.TabStop = _props.AllowFocused
            UpdateDisplay()
            Invalidate()
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _props IsNot Nothing Then RemoveHandler _props.PropertiesChanged, AddressOf Properties_Changed
            MyBase.Dispose(disposing)
        End Sub

        <Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property
        Public Property OldEditValue As Object
        ' Stores a value; refreshes the shown text unless it came from it; raises EditValueChanged when the value differs.
        Protected Sub SetEditValue(value As Object, refresh As Boolean)
            If SameValue(value, _value) Then
                If refresh Then UpdateDisplay()
                Return
            End If
            Dim ce As New CancelEventArgs
            RaiseEvent EditValueChanging(Me, ce)
            _props.RaiseEditValueChanging(Me, ce)
            If ce.Cancel Then
                UpdateDisplay() : Return
            End If
            OldEditValue = _value
            _value = value
            IsModified = True
            If refresh Then UpdateDisplay()
            OnEditValueChanged(EventArgs.Empty)
        End Sub
        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If a.GetType IsNot b.GetType Then Return False
            Return a.Equals(b)
        End Function
        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            _props.RaiseEditValueChanged(Me, e)
        End Sub
        ' Shows the current value (overridden by each editor).
        Protected Overridable Sub UpdateDisplay()
            Invalidate()
        End Sub
        Public Overridable ReadOnly Property DisplayText As String
            Get
                Return _props.GetDisplayText(EditValue)
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return DisplayText
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property
        Public Property BorderStyle As BorderStyles
            Get
                Return _props.BorderStyle
            End Get
            Set(value As BorderStyles)
                _props.BorderStyle = value : Invalidate()
            End Set
        End Property
        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value : ApplyToolTip()
            End Set
        End Property
        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = If(value, "") : ApplyToolTip()
            End Set
        End Property
        ''' <summary>
        ''' Stored but never shown in this stub, since ApplyToolTip passes only the text to a plain
        ''' WinForms ToolTip, unlike DevExpress, where ToolTipTitle appears as the hint's bold
        ''' title.
        ''' </summary>
        Public Property ToolTipTitle As String
        Private Sub ApplyToolTip()
            ' A SuperTip reaches the WinForms ToolTip only as its ToString text, with no title,
            ' items or images laid out, unlike DevExpress, which draws the formatted super tip.
            ' One shared ToolTip serves every editor and each inner control is given the same
            ' text.
            Dim t = If(_superTip IsNot Nothing, _superTip.ToString(), _toolTip)
            _tips.SetToolTip(Me, t)
            For Each c As Control In Controls
                _tips.SetToolTip(c, t)
            Next
        End Sub

        Public Overridable Sub SelectAll()
        End Sub
        Public Overridable Sub Reset()
            EditValue = Nothing
        End Sub
        Public Overridable Function DoValidate() As Boolean
            Dim ce As New CancelEventArgs
            OnValidating(ce)
            Return Not ce.Cancel
        End Function
        Public Overridable ReadOnly Property EditorContainsFocus As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property
        ' The control that takes the keyboard (an inner text box) or the editor itself.
        Protected Overridable ReadOnly Property FocusTarget As Control
            Get
                Return Nothing
            End Get
        End Property
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Dim t = FocusTarget
            If t IsNot Nothing AndAlso t.CanFocus Then t.Focus()
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If CanFocus AndAlso Not ContainsFocus AndAlso _props.AllowFocused Then Focus()
            MyBase.OnMouseDown(e)
        End Sub

        ' Keys: raised on the editor and on its repository item; Enter moves on when EnterMoveNextControl is set.
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled Then _props.RaiseKeyDown(Me, e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None AndAlso Not IsMultiline Then
                If FocusNextControl() Then e.Handled = True : e.SuppressKeyPress = True
            End If
        End Sub
        ' Focuses the next control in tab order after this editor (skipping its own inner controls).
        Public Function FocusNextControl() As Boolean
            Dim p = Parent
            While p IsNot Nothing AndAlso Not TypeOf p Is ContainerControl
                p = p.Parent
            End While
            If p Is Nothing Then Return False
            Dim c As Control = Me
            For i = 0 To 1000
                c = p.GetNextControl(c, True)
                If c Is Nothing Then c = p.GetNextControl(Nothing, True)
                If c Is Nothing OrElse c Is Me Then Return False
                If Not Contains(c) AndAlso c.CanSelect AndAlso c.TabStop AndAlso Not (TypeOf c Is ContainerControl AndAlso c.Controls.Count > 0) Then Return c.Focus()
            Next
            Return False
        End Function
        Protected Overridable ReadOnly Property IsMultiline As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            If Not e.Handled Then _props.RaiseKeyUp(Me, e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled Then _props.RaiseKeyPress(Me, e)
        End Sub
        ' A key typed before the editor opened (the grid opens it with that key): handled as if typed into it.
        Public Sub SendKey(e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            _props.RaiseEnter(Me, e)
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            _props.RaiseLeave(Me, e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _props.RaiseClick(Me, e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            _props.RaiseDoubleClick(Me, e)
        End Sub
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            _props.RaiseValidating(Me, e)
        End Sub
        ' Forwards the keyboard and mouse events of an inner control as this editor's own.
        Protected Sub HookChild(c As Control)
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.MouseMove, Sub(s, e) OnMouseMove(New MouseEventArgs(e.Button, e.Clicks, e.X + c.Left, e.Y + c.Top, e.Delta))
            AddHandler c.MouseDown, Sub(s, e)
                                        OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, e.X + c.Left, e.Y + c.Top, e.Delta))
                                        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then OnDoubleClick(EventArgs.Empty)
                                    End Sub
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(New MouseEventArgs(e.Button, e.Clicks, e.X + c.Left, e.Y + c.Top, e.Delta))
        End Sub

        ' Colours from the appearance objects (the read-only one while read-only), else the control's own.
        Protected Function EffectiveBackColor() As Color
            If _props.ReadOnly AndAlso _props.AppearanceReadOnly.Options.UseBackColor Then Return _props.AppearanceReadOnly.BackColor
            If _props.Appearance.Options.UseBackColor AndAlso Not _props.Appearance.BackColor.IsEmpty Then Return _props.Appearance.BackColor
            Return BackColor
        End Function
        Protected Function EffectiveForeColor() As Color
            If _props.Appearance.Options.UseForeColor AndAlso Not _props.Appearance.ForeColor.IsEmpty Then Return _props.Appearance.ForeColor
            Return ForeColor
        End Function
        Protected Function EffectiveFont() As Font
            If _props.Appearance.Options.UseFont AndAlso _props.Appearance.Font IsNot Nothing Then Return _props.Appearance.Font
            Return Font
        End Function
        Protected ReadOnly Property BorderWidth As Integer
            Get
                Return If(_props.BorderStyle = BorderStyles.NoBorder OrElse InplaceEditor, 0, 1)
            End Get
        End Property
        ' True for an editor made by RepositoryItem.CreateEditor to edit in place (a grid cell): no border, no automatic height.
        Public Property InplaceEditor As Boolean
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using b As New SolidBrush(EffectiveBackColor())
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
            If BorderWidth > 0 Then
                Dim bc = If(_props.Appearance.Options.UseBorderColor AndAlso Not _props.Appearance.BorderColor.IsEmpty, _props.Appearance.BorderColor, If(ContainsFocus, SystemColors.Highlight, Color.FromArgb(190, 190, 190)))
                Using p As New Pen(bc)
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e) : OnPropertiesChanged()
        End Sub
        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e) : OnPropertiesChanged()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e) : OnPropertiesChanged()
        End Sub
        Friend Shared Sub ShowToolTip(c As Control, text As String)
            _tips.SetToolTip(c, text)
        End Sub
    End Class

    ' The inner text box of text editors.
    <ToolboxItem(False)>
    Public Class TextBoxMaskBox
        Inherits TextBox
        Public ReadOnly Property OwnerEdit As TextEdit
        Public Sub New(owner As TextEdit)
            OwnerEdit = owner
            BorderStyle = Windows.Forms.BorderStyle.None
        End Sub
        ''' <summary>
        ''' Only the Up, Down, PageUp and PageDown keys are claimed here so they reach the editor's
        ''' key handlers. No edit mask is applied in this box, unlike DevExpress's mask box, which
        ''' enforces the mask settings while the user types.
        ''' </summary>
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function
    End Class

    ' A one-line text editor: the text box shows the display text (DisplayFormat, NullText) and, while focused, the edit text.
    Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As TextBoxMaskBox
        Private _userText As Boolean, _typed As String = "", _lastText As String = ""
        Public Sub New()
            Box = New TextBoxMaskBox(Me)
            Controls.Add(Box)
            HookChild(Box)
            AddHandler Box.TextChanged, AddressOf Box_TextChanged
            AddHandler Box.GotFocus, Sub() UpdateDisplay()
            AddHandler Box.LostFocus, Sub()
                                          UpdateDisplay() : Invalidate()
                                      End Sub
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        Public ReadOnly Property MaskBox As TextBoxMaskBox
            Get
                Return Box
            End Get
        End Property
        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                Return If(Box Is Nothing OrElse IsTextHidden, Nothing, Box)
            End Get
        End Property
        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse Box.Focused
            End Get
        End Property
        Protected Overrides ReadOnly Property IsMultiline As Boolean
            Get
                Return Box.Multiline
            End Get
        End Property
        ' The typed text, else the edit text of the value.
        Public Overrides Property Text As String
            Get
                If _userText Then Return _typed
                If TypeOf EditValue Is String Then Return CStr(EditValue)
                Return Properties.GetEditText(EditValue)
            End Get
            Set(value As String)
                EditValue = Properties.ParseEditText(If(value, ""), EditValue)
            End Set
        End Property
        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                _userText = False
                MyBase.EditValue = value
                CheckTextChanged()
            End Set
        End Property
        Protected Sub SetBoxText(t As String)
            Updating += 1
            Try
                If Box.Text <> t Then Box.Text = t
            Finally
                Updating -= 1
            End Try
        End Sub
        ' Raises TextChanged (here and on the repository item) when Text differs from the last time.
        Private Sub CheckTextChanged()
            Dim t = Text
            If t = _lastText Then Return
            _lastText = t
            OnTextChanged(EventArgs.Empty)
            Properties.RaiseTextChanged(Me, EventArgs.Empty)
        End Sub
        Private Sub Box_TextChanged(sender As Object, e As EventArgs)
            If Updating > 0 Then Return
            _userText = True : _typed = Box.Text
            Dim v = ParseTypedText(_typed)
            Updating += 1
            Try
                SetEditValue(v, False)
            Finally
                Updating -= 1
            End Try
            CheckTextChanged()
        End Sub
        ' The value for the text the user typed.
        Protected Overridable Function ParseTypedText(t As String) As Object
            Return Properties.ParseEditText(t, EditValue)
        End Function
        Protected Overrides Sub UpdateDisplay()
            If Updating > 0 OrElse Box Is Nothing Then Return
            Dim focused = Box.Focused
            If focused AndAlso Not Box.ReadOnly Then
                SetBoxText(If(_userText, _typed, Properties.GetEditText(EditValue)))
                Box.ForeColor = EffectiveForeColor()
                Return
            End If
            Dim t As String, gray = False
            If RepositoryItem.IsNullValue(EditValue) OrElse (_userText AndAlso _typed = "") Then
                t = Properties.NullText : gray = t <> ""
                If t = "" AndAlso Not focused Then t = Properties.NullValuePrompt : gray = t <> ""
            ElseIf _userText AndAlso Not Properties.IsNumericEditor AndAlso Properties.DisplayFormat.FormatString = "" Then
                t = _typed
            Else
                t = DisplayText
            End If
            SetBoxText(t)
            Box.ForeColor = If(gray, SystemColors.GrayText, EffectiveForeColor())
        End Sub
        Public Overrides ReadOnly Property DisplayText As String
            Get
                Return Properties.GetDisplayText(EditValue)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            Dim p = Properties
            Box.ReadOnly = p.ReadOnly OrElse EditorTextReadOnly
            Box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            Box.UseSystemPasswordChar = p.UseSystemPasswordChar
            If p.PasswordChar <> Nothing Then Box.PasswordChar = p.PasswordChar
            Box.CharacterCasing = p.CharacterCasing
            Dim back = EffectiveBackColor() : Box.BackColor = If(back.A < 255, If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Window), back) ' a text box cannot be transparent: it takes its container's colour
            Box.ForeColor = EffectiveForeColor()
            Box.Font = EffectiveFont()
            Box.TextAlign = If(p.Appearance.Options.UseTextOptions OrElse p.Appearance.TextOptions.HAlignment <> HorzAlignment.Default, p.Appearance.TextOptions.HorizontalAlignment, If(p.IsNumericEditor, HorizontalAlignment.Right, HorizontalAlignment.Left))
            LayoutEditor()
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overridable ReadOnly Property IsTextHidden As Boolean
            Get
                Return False
            End Get
        End Property
        ' True when the text box only shows the value (list editors that pick from a list).
        Protected Overridable ReadOnly Property EditorTextReadOnly As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If Box IsNot Nothing AndAlso Properties.AutoHeight AndAlso Not InplaceEditor AndAlso Not Box.Multiline AndAlso Dock <> DockStyle.Fill AndAlso Dock <> DockStyle.Left AndAlso Dock <> DockStyle.Right Then
                height = Math.Max(height, EffectiveFont().Height + 7)
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : LayoutEditor()
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e) : LayoutEditor()
        End Sub
        ' Places the text box (and buttons in derived editors) inside the border.
        Protected Overridable Sub LayoutEditor()
            LayoutTextBox(ClientRectangle)
        End Sub
        Protected Sub LayoutTextBox(area As Rectangle)
            If Box Is Nothing Then Return
            Dim bw = BorderWidth
            area.Inflate(-bw - 2, -bw)
            If Box.Multiline Then
                area.Inflate(0, -1)
                Box.Bounds = area
            Else
                Dim h = Box.PreferredHeight
                Box.Bounds = New Rectangle(area.X, area.Y + Math.Max(0, (area.Height - h) \ 2), Math.Max(1, area.Width), Math.Min(h, Math.Max(1, area.Height)))
            End If
        End Sub
        Public Overrides Sub SelectAll()
            Box.SelectAll()
        End Sub
        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Box.SelectionLength = value
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return Box.SelectedText
            End Get
            Set(value As String)
                Box.SelectedText = value
            End Set
        End Property
        Public Sub DeselectAll()
            Box.SelectionLength = 0
        End Sub
        Public Sub Copy()
            Box.Copy()
        End Sub
        Public Sub Paste()
            Box.Paste()
        End Sub
        Public Sub Cut()
            Box.Cut()
        End Sub
        Public Sub Undo()
            Box.Undo()
        End Sub
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Box.Enabled = Enabled
        End Sub
    End Class

    ' A multi-line text editor.
    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True : Box.AcceptsReturn = True : Box.ScrollBars = ScrollBars.Vertical : Box.WordWrap = True
            LayoutEditor()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 96)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If Box IsNot Nothing Then
                Box.Multiline = True
                Box.ScrollBars = Properties.ScrollBars : Box.WordWrap = Properties.WordWrap : Box.AcceptsTab = Properties.AcceptsTab
            End If
            MyBase.OnPropertiesChanged()
        End Sub
        Public Property Lines As String()
            Get
                Return Box.Lines
            End Get
            Set(value As String())
                Text = String.Join(Environment.NewLine, value)
            End Set
        End Property
    End Class

    ' A button drawn inside a ButtonEdit.
    <ToolboxItem(False)>
    Public Class EditorButtonControl
        Inherits Control
        Public ReadOnly Property Button As EditorButton
        Private _hot, _down As Boolean
        ' Drawn as an up/down pair (spin editors); LastClickUp tells which half was pressed.
        Public Property SpinPair As Boolean
        Public Property LastClickUp As Boolean
        Public Sub New(button As EditorButton)
            Me.Button = button
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
            Cursor = Cursors.Default
        End Sub
        Public Function PreferredWidth(f As Font) As Integer
            If Button.Width > 0 Then Return Button.Width
            Dim w = 17
            If Button.Kind = ButtonPredefines.Glyph Then
                If Button.Image IsNot Nothing Then w = Math.Max(w, Math.Min(Button.Image.Width, 24) + 6)
                If Button.Caption <> "" Then w += TextRenderer.MeasureText(Button.Caption, f).Width + 2
            End If
            Return w
        End Function
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hot = True : Invalidate() : MyBase.OnMouseEnter(e)
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hot = False : _down = False : Invalidate() : MyBase.OnMouseLeave(e)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then _down = True : Invalidate()
            LastClickUp = e.Y < Height \ 2
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _down = False : Invalidate() : MyBase.OnMouseUp(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim back = If(_down, Color.FromArgb(204, 228, 247), If(_hot, Color.FromArgb(229, 241, 251), If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Window)))
            Using b As New SolidBrush(back)
                g.FillRectangle(b, ClientRectangle)
            End Using
            Dim fore = If(Enabled AndAlso Button.Enabled, Color.FromArgb(80, 80, 80), SystemColors.GrayText)
            Dim cx = Width \ 2, cy = Height \ 2
            Using p As New Pen(fore, 1.6F), br As New SolidBrush(fore)
                If SpinPair Then
                    g.FillPolygon(br, {New Point(cx - 3, cy - 2), New Point(cx + 3, cy - 2), New Point(cx, cy - 5)})
                    g.FillPolygon(br, {New Point(cx - 3, cy + 2), New Point(cx + 3, cy + 2), New Point(cx, cy + 5)})
                    Return
                End If
                Select Case Button.Kind
                    Case ButtonPredefines.Glyph
                        Dim x = 3
                        If Button.Image IsNot Nothing Then
                            Dim s = Math.Min(Math.Min(Button.Image.Width, Button.Image.Height), Math.Min(24, Height - 2))
                            g.DrawImage(Button.Image, New Rectangle(x, (Height - s) \ 2, s, s)) : x += s + 2
                        End If
                        If Button.Caption <> "" Then TextRenderer.DrawText(g, Button.Caption, Font, New Rectangle(x, 0, Width - x, Height), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
                    Case ButtonPredefines.Ellipsis
                        For i = -1 To 1
                            g.FillEllipse(br, cx + i * 4 - 1, cy, 2.5F, 2.5F)
                        Next
                    Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown, ButtonPredefines.SpinDown
                        g.FillPolygon(br, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 3)})
                    Case ButtonPredefines.Up, ButtonPredefines.SpinUp
                        g.FillPolygon(br, {New Point(cx - 4, cy + 2), New Point(cx + 4, cy + 2), New Point(cx, cy - 3)})
                    Case ButtonPredefines.Left, ButtonPredefines.SpinLeft
                        g.FillPolygon(br, {New Point(cx + 2, cy - 4), New Point(cx + 2, cy + 4), New Point(cx - 3, cy)})
                    Case ButtonPredefines.Right, ButtonPredefines.SpinRight
                        g.FillPolygon(br, {New Point(cx - 2, cy - 4), New Point(cx - 2, cy + 4), New Point(cx + 3, cy)})
                    Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear
                        g.DrawLine(p, cx - 3, cy - 3, cx + 3, cy + 3) : g.DrawLine(p, cx - 3, cy + 3, cx + 3, cy - 3)
                    Case ButtonPredefines.OK
                        g.DrawLines(p, {New Point(cx - 4, cy), New Point(cx - 1, cy + 3), New Point(cx + 4, cy - 3)})
                    Case ButtonPredefines.Plus
                        g.DrawLine(p, cx - 4, cy, cx + 4, cy) : g.DrawLine(p, cx, cy - 4, cx, cy + 4)
                    Case ButtonPredefines.Minus
                        g.DrawLine(p, cx - 4, cy, cx + 4, cy)
                    Case ButtonPredefines.Redo, ButtonPredefines.Undo
                        Dim dir = If(Button.Kind = ButtonPredefines.Redo, 1, -1)
                        g.DrawArc(p, cx - 4, cy - 4, 8, 8, If(dir = 1, 180, -90), 270)
                        g.FillPolygon(br, {New Point(cx + dir * 4 - 2, cy - 4), New Point(cx + dir * 4 + 2, cy - 4), New Point(cx + dir * 4, cy - 1)})
                    Case ButtonPredefines.Search
                        g.DrawEllipse(p, cx - 4, cy - 4, 6, 6) : g.DrawLine(p, cx + 1, cy + 1, cx + 4, cy + 4)
                End Select
            End Using
        End Sub
    End Class

    ' A text editor with buttons; a click raises ButtonClick with the pressed button.
    Public Class ButtonEdit
        Inherits TextEdit
        Private _buttons As List(Of EditorButtonControl)
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            SyncButtons()
            Box.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overrides ReadOnly Property EditorTextReadOnly As Boolean
            Get
                Return Properties.TextEditStyle = TextEditStyles.DisableTextEditor
            End Get
        End Property
        Protected Overrides ReadOnly Property IsTextHidden As Boolean
            Get
                Return Properties.TextEditStyle = TextEditStyles.HideTextEditor
            End Get
        End Property
        Private Sub SyncButtons()
            If _buttons Is Nothing Then _buttons = New List(Of EditorButtonControl)
            Dim bs = Properties.Buttons
            If _buttons.Count = bs.Count AndAlso Enumerable.Range(0, bs.Count).All(Function(i) _buttons(i).Button Is bs(i)) Then
                For Each c In _buttons
                    c.Invalidate()
                Next
                Return
            End If
            For Each c In _buttons
                Controls.Remove(c) : c.Dispose()
            Next
            _buttons.Clear()
            For Each b In bs
                Dim c As New EditorButtonControl(b) With {.SpinPair = IsSpinButton(b)}
                AddHandler c.MouseDown, AddressOf Button_MouseDown
                AddHandler c.Click, AddressOf Button_Click
                _buttons.Add(c)
                Controls.Add(c)
            Next
        End Sub
        Private Sub Button_MouseDown(sender As Object, e As MouseEventArgs)
            If CanFocus AndAlso Not ContainsFocus AndAlso Properties.AllowFocused Then Focus()
        End Sub
        Private Sub Button_Click(sender As Object, e As EventArgs)
            Dim c = DirectCast(sender, EditorButtonControl)
            If c.Button.Enabled AndAlso Enabled Then OnButtonControlClick(c)
        End Sub
        Protected Overridable Sub OnButtonControlClick(c As EditorButtonControl)
            PerformClick(c.Button)
        End Sub
        Protected Overridable Function IsSpinButton(b As EditorButton) As Boolean
            Return False
        End Function
        ' Presses a button: raises ButtonPressed and ButtonClick (here and on the repository item).
        Public Overridable Sub PerformClick(button As EditorButton)
            If button Is Nothing Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub
        Protected Overrides Sub LayoutEditor()
            If Box Is Nothing Then Return
            Dim bw = BorderWidth
            Dim area = ClientRectangle
            area.Inflate(-bw, -bw)
            Dim right = area.Right, left = area.Left
            Dim hideText = Properties.TextEditStyle = TextEditStyles.HideTextEditor
            If _buttons Is Nothing Then SyncButtons()
            Dim vis = _buttons.Where(Function(c) c.Button.Visible).ToList()
            For Each c In _buttons
                c.Visible = c.Button.Visible
            Next
            For Each c In vis
                Dim w = c.PreferredWidth(Font)
                If hideText AndAlso vis.Count = 1 Then w = area.Width
                If c.Button.IsLeft Then
                    c.Bounds = New Rectangle(left, area.Top, w, area.Height) : left += w
                Else
                    right -= w : c.Bounds = New Rectangle(right, area.Top, w, area.Height)
                End If
                c.Font = Font
            Next
            Dim ta = New Rectangle(left - bw, ClientRectangle.Top, Math.Max(1, right - left + 2 * bw), ClientRectangle.Height)
            LayoutTextBox(ta)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            For Each b In Properties.Buttons
                If b.Visible AndAlso b.Enabled AndAlso b.Shortcut IsNot Nothing AndAlso b.Shortcut.IsExist AndAlso b.Shortcut.Key = e.KeyData Then
                    PerformClick(b) : e.Handled = True : e.SuppressKeyPress = True : Return
                End If
            Next
        End Sub
    End Class

    ' A ButtonEdit with a drop-down (the Combo button, Alt+Down or F4 open it).
    Public MustInherit Class PopupBaseEdit
        Inherits ButtonEdit
        Private _drop As ToolStripDropDown
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _drop IsNot Nothing AndAlso _drop.Visible
            End Get
        End Property
        ' The first button opens and closes the drop-down, whatever its kind.
        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso Properties.Buttons.IndexOf(button) = 0 AndAlso Not Properties.ReadOnly Then
                If IsPopupOpen Then ClosePopup() Else ShowPopup()
            End If
            MyBase.PerformClick(button)
        End Sub
        ' The control shown in the drop-down (made each time it opens).
        Protected MustOverride Function CreatePopupControl() As Control
        Public Overridable Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            Dim ce As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, ce)
            If ce.Cancel OrElse Not Properties.RaiseQueryPopUp(Me) Then Return
            ClosePopup()
            Dim c = CreatePopupControl()
            If c Is Nothing Then Return
            Dim host As New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = c.Size}
            _drop = New PopupWindow With {.Padding = Padding.Empty, .AutoClose = True, .Editor = Me}
            _drop.Items.Add(host)
            AddHandler _drop.Closed, Sub()
                                         RaiseEvent Closed(Me, EventArgs.Empty)
                                         Properties.RaiseClosed(Me)
                                     End Sub
            _drop.Show(Me, New Point(0, Height))
            ' shown, the control has the drop-down's font (Mono): a calendar grows with it
            host.Size = c.Size
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub
        Public Overridable Sub ClosePopup()
            _list = Nothing : _pick = Nothing
            If _drop IsNot Nothing Then
                Dim d = _drop
                _drop = Nothing
                d.Close()
                ' Mono (not .NET) keeps a closed drop-down as its keyboard capture (Application.KeyboardCapture): every later key
                ' and click would go to the disposed drop-down and end the program.
                Dim kc = GetType(Application).GetProperty("KeyboardCapture", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
                If kc IsNot Nothing AndAlso kc.GetValue(Nothing) Is d Then kc.SetValue(Nothing, Nothing)
                d.Dispose()
                If Box.CanFocus Then Box.Focus()
            End If
        End Sub
        Public Sub CancelPopup()
            ClosePopup()
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Down AndAlso e.Alt) OrElse e.KeyCode = Keys.F4 Then
                ShowPopup() : e.Handled = True : Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
        ' The list shown in the drop-down: the keyboard stays in the editor and moves its selection; Enter picks, Esc closes.
        Private _list As Control, _pick As Action(Of Integer)
        Protected Sub RegisterPopupList(list As Control, pick As Action(Of Integer))
            _list = list : _pick = pick
        End Sub
        Private Property ListIndex As Integer
            Get
                If TypeOf _list Is ListBox Then Return DirectCast(_list, ListBox).SelectedIndex
                Dim lv = TryCast(_list, ListView)
                Return If(lv IsNot Nothing AndAlso lv.SelectedIndices.Count > 0, lv.SelectedIndices(0), -1)
            End Get
            Set(value As Integer)
                If TypeOf _list Is ListBox Then DirectCast(_list, ListBox).SelectedIndex = value : Return
                Dim lv = TryCast(_list, ListView)
                If lv Is Nothing OrElse value < 0 OrElse value >= lv.Items.Count Then Return
                lv.SelectedIndices.Clear() : lv.Items(value).Selected = True : lv.Items(value).Focused = True : lv.EnsureVisible(value)
            End Set
        End Property
        Private ReadOnly Property ListCount As Integer
            Get
                If TypeOf _list Is ListBox Then Return DirectCast(_list, ListBox).Items.Count
                If TypeOf _list Is ListView Then Return DirectCast(_list, ListView).Items.Count
                Return 0
            End Get
        End Property
        Protected Sub PickFromPopup(i As Integer)
            Dim pick = _pick
            ClosePopup()
            If pick IsNot Nothing AndAlso i >= 0 Then pick(i)
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Return ProcessPopupKey(keyData) OrElse MyBase.ProcessCmdKey(msg, keyData)
        End Function
        Private Function ProcessPopupKey(keyData As Keys) As Boolean
            If IsPopupOpen Then
                Select Case keyData
                    Case Keys.Escape
                        ClosePopup() : Return True
                    Case Keys.Enter
                        If _list IsNot Nothing Then PickFromPopup(ListIndex) Else ClosePopup()
                        Return True
                    Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown
                        If _list IsNot Nothing AndAlso ListCount > 0 Then
                            Dim d = If(keyData = Keys.Up, -1, If(keyData = Keys.Down, 1, If(keyData = Keys.PageUp, -7, 7)))
                            ListIndex = Math.Max(0, Math.Min(ListCount - 1, ListIndex + d))
                            Return True
                        End If
                End Select
            End If
            Return False
        End Function
        ' The drop-down window. Mono gives a shown drop-down the keyboard (Application.KeyboardCapture): its keys go on to the editor.
        Private Class PopupWindow
            Inherits ToolStripDropDown
            Public Editor As PopupBaseEdit
            Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
                Return Editor.ProcessPopupKey(keyData) OrElse MyBase.ProcessCmdKey(msg, keyData)
            End Function
        End Class
        ' A list for the drop-down: a click or Enter picks the row (onPick gets its index), Esc closes.
        Protected Function MakePopupList(lines As IList(Of String), selected As Integer, onPick As Action(Of Integer)) As ListBox
            Dim lb As New ListBox With {.IntegralHeight = False, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle, .Font = Font}
            lb.Items.AddRange(lines.Cast(Of Object).ToArray())
            If selected >= 0 AndAlso selected < lb.Items.Count Then lb.SelectedIndex = selected
            lb.Size = New Size(Math.Max(Width, 60), Math.Min(Math.Max(lines.Count, 1), 10) * lb.ItemHeight + 4)
            AddHandler lb.MouseDown, Sub(s, me2)
                                         Dim i = lb.IndexFromPoint(me2.Location)
                                         If me2.Button = MouseButtons.Left AndAlso i >= 0 Then PickFromPopup(i)
                                     End Sub
            AddHandler lb.KeyDown, Sub(s, ke)
                                       If ke.KeyCode = Keys.Enter AndAlso lb.SelectedIndex >= 0 Then
                                           PickFromPopup(lb.SelectedIndex) : ke.Handled = True
                                       ElseIf ke.KeyCode = Keys.Escape Then
                                           ClosePopup() : ke.Handled = True
                                       End If
                                   End Sub
            RegisterPopupList(lb, onPick)
            Return lb
        End Function
    End Class

    ' A text editor with a list of items to pick from (or free text unless the text editor is disabled).
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private _lastIndex As Integer?
        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        Protected Overridable ReadOnly Property ItemList As IList
            Get
                Return Properties.Items
            End Get
        End Property
        Protected Overridable Function ItemValue(item As Object) As Object
            Return item
        End Function
        Public Property SelectedIndex As Integer
            Get
                Dim items = ItemList
                For i = 0 To items.Count - 1
                    If ListSourceHelper.ValuesEqual(ItemValue(items(i)), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                Dim items = ItemList
                EditValue = If(value >= 0 AndAlso value < items.Count, ItemValue(items(value)), Nothing)
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, ItemList(i), Nothing)
            End Get
            Set(value As Object)
                Dim i = ItemList.IndexOf(value)
                If i >= 0 Then SelectedIndex = i Else EditValue = value
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            CheckIndex()
        End Sub
        Private Sub CheckIndex()
            Dim i = SelectedIndex
            If _lastIndex.HasValue AndAlso i = _lastIndex.Value Then Return
            Dim first = Not _lastIndex.HasValue
            _lastIndex = i
            If first Then Return
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Box IsNot Nothing Then CheckIndex()
        End Sub
        Public Overrides ReadOnly Property DisplayText As String
            Get
                Dim it = SelectedItem
                Return If(it IsNot Nothing, it.ToString(), MyBase.DisplayText)
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Dim lines = ItemList.Cast(Of Object).Select(Function(o) Convert.ToString(o)).ToList()
            Return MakePopupList(lines, SelectedIndex, Sub(i) SelectedIndex = i)
        End Function
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso EditorTextReadOnly AndAlso Not Properties.ReadOnly Then ShowPopup()
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly OrElse e.Modifiers <> Keys.None Then Return
            Dim n = ItemList.Count
            If n = 0 Then Return
            If e.KeyCode = Keys.Down Then
                SelectedIndex = Math.Min(SelectedIndex + 1, n - 1) : e.Handled = True
            ElseIf e.KeyCode = Keys.Up Then
                SelectedIndex = Math.Max(SelectedIndex - 1, 0) : e.Handled = True
            End If
        End Sub
    End Class

    ' A combo box whose items carry a value, a description and an image index.
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit
        Public Overrides Property Text As String
            Get
                Return DisplayText
            End Get
            Set(value As String)
                Dim it = Properties.Items.FirstOrDefault(Function(i) i.Description = value)
                If it IsNot Nothing Then EditValue = it.Value
            End Set
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemImageComboBox With {.TextEditStyle = TextEditStyles.DisableTextEditor}
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property
        Protected Overrides ReadOnly Property ItemList As IList
            Get
                Return Properties.Items
            End Get
        End Property
        Protected Overrides Function ItemValue(item As Object) As Object
            Return DirectCast(item, ImageComboBoxItem).Value
        End Function
        Protected Overrides ReadOnly Property EditorTextReadOnly As Boolean
            Get
                Return True
            End Get
        End Property
        Private Function ItemImage(index As Integer) As Image
            Dim imgs = Properties.SmallImages
            If index < 0 Then Return Nothing
            If TypeOf imgs Is ImageCollection AndAlso index < DirectCast(imgs, ImageCollection).Images.Count Then Return DirectCast(imgs, ImageCollection).Images(index)
            If TypeOf imgs Is ImageList AndAlso index < DirectCast(imgs, ImageList).Images.Count Then Return DirectCast(imgs, ImageList).Images(index)
            Return Nothing
        End Function
        Protected Overrides Sub LayoutEditor()
            MyBase.LayoutEditor()
            Dim it = TryCast(SelectedItem, ImageComboBoxItem)
            If it IsNot Nothing AndAlso ItemImage(it.ImageIndex) IsNot Nothing Then
                Dim r = Box.Bounds
                Box.Bounds = New Rectangle(r.X + 20, r.Y, Math.Max(1, r.Width - 20), r.Height)
            End If
            Invalidate()
        End Sub
        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e) : LayoutEditor()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim it = TryCast(SelectedItem, ImageComboBoxItem)
            Dim img = If(it Is Nothing, Nothing, ItemImage(it.ImageIndex))
            If img IsNot Nothing Then e.Graphics.DrawImage(img, New Rectangle(3, (Height - 16) \ 2, 16, 16))
        End Sub
    End Class

    ' A drop-down list of check boxes; the value is the checked values joined by SeparatorChar.
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property EditorTextReadOnly As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Dim clb As New CheckedListBox With {.CheckOnClick = True, .Font = Font, .IntegralHeight = False}
            Dim sep = Properties.SeparatorChar
            Dim vals = Convert.ToString(EditValue).Split(sep).Select(Function(s) s.Trim).ToList()
            For Each it In Properties.Items
                clb.Items.Add(it, vals.Contains(Convert.ToString(it.Value)))
            Next
            clb.Size = New Size(Math.Max(Width, 80), Math.Min(Math.Max(clb.Items.Count, 1), 10) * clb.ItemHeight + 6)
            AddHandler clb.ItemCheck, Sub(s, e)
                                          BeginInvoke(New MethodInvoker(Sub()
                                                                            EditValue = String.Join(sep & " ", clb.CheckedItems.Cast(Of CheckedListBoxItem).Select(Function(i) Convert.ToString(i.Value)))
                                                                        End Sub))
                                      End Sub
            Return clb
        End Function
    End Class

    ' Picks a row of Properties.DataSource: shows DisplayMember, returns ValueMember as EditValue.
    Public Class LookUpEdit
        Inherits PopupBaseEdit
        ' The shown text (DisplayMember of the chosen row); setting it picks the row with that text.
        Public Overrides Property Text As String
            Get
                Return DisplayText
            End Get
            Set(value As String)
                Dim rows = Properties.GetRows()
                For Each r In rows
                    If Properties.GetRowDisplay(r) = value Then EditValue = Properties.GetRowValue(r) : Return
                Next
            End Set
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property EditorTextReadOnly As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property ItemIndex As Integer
            Get
                Return Properties.GetIndexByKeyValue(EditValue)
            End Get
        End Property
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetRowByKeyValue(EditValue)
        End Function
        Public Function GetColumnValue(fieldName As String) As Object
            Return ListSourceHelper.GetField(GetSelectedDataRow(), fieldName)
        End Function
        Private Sub PickRow(i As Integer)
            Dim rows = Properties.GetRows()
            If i >= 0 AndAlso i < rows.Count Then EditValue = Properties.GetRowValue(rows(i))
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Dim rows = Properties.GetRows()
            Dim cols = Properties.Columns.Where(Function(c) c.Visible).ToList()
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(If(Properties.DisplayMember = "", Properties.ValueMember, Properties.DisplayMember), ""))
            Dim lv As New ListView With {.View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False, .Font = Font,
                .HeaderStyle = If(Properties.ShowHeader AndAlso cols.Count > 1, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)}
            Dim totalW = Math.Max(Width, 80)
            Dim sumW = cols.Sum(Function(c) Math.Max(c.Width, 20))
            For Each c In cols
                lv.Columns.Add(If(c.Caption = "", c.FieldName, c.Caption), CInt((totalW - 24) * Math.Max(c.Width, 20) / sumW), If(c.Alignment = HorzAlignment.Far, HorizontalAlignment.Right, If(c.Alignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left)))
            Next
            Dim sel = ItemIndex
            For i = 0 To rows.Count - 1
                Dim r = rows(i)
                Dim cells = cols.Select(Function(c) c.FormatInfo.GetDisplayText(ListSourceHelper.GetField(r, c.FieldName))).ToArray()
                lv.Items.Add(New ListViewItem(cells))
            Next
            Dim rowH = Font.Height + 6
            lv.Size = New Size(totalW, Math.Min(Math.Max(rows.Count, 1), Properties.DropDownRows + 3) * rowH + If(lv.HeaderStyle = ColumnHeaderStyle.None, 6, rowH + 8))
            If sel >= 0 AndAlso sel < lv.Items.Count Then lv.Items(sel).Selected = True : lv.Items(sel).Focused = True : lv.EnsureVisible(sel)
            AddHandler lv.MouseDown, Sub(s, me2)
                                         Dim it = lv.GetItemAt(me2.X, me2.Y)
                                         ' picked after the click: the ListView still reads the item once its MouseDown handlers return
                                         If me2.Button = MouseButtons.Left AndAlso it IsNot Nothing Then BeginInvoke(New Action(Sub() PickFromPopup(it.Index)))
                                     End Sub
            AddHandler lv.KeyDown, Sub(s, ke)
                                       If ke.KeyCode = Keys.Enter AndAlso lv.SelectedIndices.Count > 0 Then
                                           PickFromPopup(lv.SelectedIndices(0)) : ke.Handled = True
                                       ElseIf ke.KeyCode = Keys.Escape Then
                                           ClosePopup() : ke.Handled = True
                                       End If
                                   End Sub
            RegisterPopupList(lv, AddressOf PickRow)
            Return lv
        End Function
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso Not Properties.ReadOnly AndAlso Not IsPopupOpen Then ShowPopup()
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly OrElse e.Modifiers <> Keys.None Then Return
            Dim n = Properties.GetRows().Count
            If n = 0 Then Return
            If e.KeyCode = Keys.Down Then
                PickRow(Math.Min(ItemIndex + 1, n - 1)) : e.Handled = True
            ElseIf e.KeyCode = Keys.Up Then
                PickRow(Math.Max(ItemIndex - 1, 0)) : e.Handled = True
            ElseIf e.KeyCode = Keys.Delete Then
                EditValue = Nothing : e.Handled = True
            End If
        End Sub
        ' Typing a letter picks the first row whose text starts with it.
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Properties.ReadOnly OrElse Char.IsControl(e.KeyChar) Then Return
            Dim rows = Properties.GetRows()
            For i = 0 To rows.Count - 1
                If Properties.GetRowDisplay(rows(i)).StartsWith(e.KeyChar.ToString(), StringComparison.CurrentCultureIgnoreCase) Then PickRow(i) : Exit For
            Next
            e.Handled = True
        End Sub
    End Class

    ' A date editor with a calendar drop-down.
    Public Class DateEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            ' The drop-down is a plain WinForms MonthCalendar, without the Today and Clear buttons
            ' that DevExpress's DateEdit calendar shows by default. The time of day of the old
            ' value is kept by setDate, so picking a date changes only the date part.
            Dim mc As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then mc.SetDate(CDate(EditValue))
            Dim setDate = Sub(d As Date)
                              Dim old = If(TypeOf EditValue Is Date, CDate(EditValue), Date.Today)
                              EditValue = d.Date.Add(old.TimeOfDay)
                          End Sub
            AddHandler mc.DateChanged, Sub(s, e) setDate(e.Start)
            AddHandler mc.DateSelected, Sub(s, e)
                                            setDate(e.Start) : ClosePopup()
                                        End Sub
            AddHandler mc.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Escape Then ClosePopup()
                                       If e.KeyCode = Keys.Enter Then ClosePopup() : EditValue = mc.SelectionStart.Date
                                   End Sub
            Return mc
        End Function
    End Class

    ' A numeric editor; its drop-down is a small calculator.
    Public Class CalcEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property
        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Return If(RepositoryItemTextEdit.TryToDecimal(EditValue, d), d, 0D)
            End Get
            Set(v As Decimal)
                EditValue = v
            End Set
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            ' This calculator has only the ten digits, the decimal separator, the four operators
            ' and "=", with no clear, backspace, sign, percent, root or memory keys, unlike
            ' DevExpress's CalcEdit pop-up. For example, 12 then "/", then 0, then "=" leaves 0,
            ' because compute turns a division by zero into 0.
            Dim pnl As New TableLayoutPanel With {.ColumnCount = 4, .RowCount = 5, .Size = New Size(168, 150), .BackColor = SystemColors.Control, .Font = Font}
            Dim disp As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight, .BackColor = SystemColors.Window, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle, .Text = Value.ToString()}
            pnl.Controls.Add(disp, 0, 0) : pnl.SetColumnSpan(disp, 4)
            Dim acc As Decimal = 0, op As String = "", fresh = True
            Dim compute = Sub()
                              Dim cur As Decimal
                              Decimal.TryParse(disp.Text, cur)
                              Select Case op
                                  Case "+" : acc += cur
                                  Case "-" : acc -= cur
                                  Case "*" : acc *= cur
                                  Case "/" : acc = If(cur = 0, 0, acc / cur)
                                  Case Else : acc = cur
                              End Select
                              disp.Text = acc.ToString()
                          End Sub
            Dim keys = {"7", "8", "9", "/", "4", "5", "6", "*", "1", "2", "3", "-", "0", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, "=", "+"}
            For i = 0 To keys.Length - 1
                Dim k = keys(i)
                Dim b As New PopupButton With {.Text = k, .Dock = DockStyle.Fill, .Margin = New Padding(1), .FlatStyle = FlatStyle.Flat}
                AddHandler b.Click, Sub()
                                        If Char.IsDigit(k(0)) OrElse k = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
                                            disp.Text = If(fresh, "", disp.Text) & k : fresh = False
                                        ElseIf k = "=" Then
                                            compute() : op = "" : fresh = True
                                            ClosePopup() : Value = acc
                                        Else
                                            compute() : op = k : fresh = True
                                        End If
                                    End Sub
                pnl.Controls.Add(b, i Mod 4, 1 + i \ 4)
            Next
            Return pnl
        End Function
    End Class

    ' A button of a drop-down that does not take the focus from the editor.
    <ToolboxItem(False)>
    Public Class PopupButton
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    ' A numeric editor with up/down buttons (and the Up/Down keys).
    Public Class SpinEdit
        Inherits ButtonEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Return If(RepositoryItemTextEdit.TryToDecimal(EditValue, d), d, 0D)
            End Get
            Set(v As Decimal)
                EditValue = Properties.Clamp(v)
            End Set
        End Property
        Protected Overrides Function IsSpinButton(b As EditorButton) As Boolean
            Return b.Kind = ButtonPredefines.Combo
        End Function
        Protected Overrides Sub OnButtonControlClick(c As EditorButtonControl)
            If c.SpinPair Then
                If Not Properties.ReadOnly Then Value += If(c.LastClickUp, Properties.Increment, -Properties.Increment)
            Else
                MyBase.OnButtonControlClick(c)
            End If
        End Sub
        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso Not Properties.ReadOnly Then
                If button.Kind = ButtonPredefines.SpinUp OrElse button.Kind = ButtonPredefines.Plus Then Value += Properties.Increment
                If button.Kind = ButtonPredefines.SpinDown OrElse button.Kind = ButtonPredefines.Minus Then Value -= Properties.Increment
            End If
            MyBase.PerformClick(button)
        End Sub
        ''' <summary>
        ''' Only the Up and Down keys and the buttons step the value here; the mouse wheel is not
        ''' handled, unlike DevExpress's SpinEdit, where the wheel also changes the value. Each step
        ''' goes through Value, which clamps it with Properties.Clamp.
        ''' </summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly Then Return
            If e.KeyCode = Keys.Up Then Value += Properties.Increment : e.Handled = True
            If e.KeyCode = Keys.Down Then Value -= Properties.Increment : e.Handled = True
        End Sub
    End Class

    ' A check box editor; EditValue is a Boolean.
    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly _box As CheckBox
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Public Sub New()
            _box = New CheckBox With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent, .AutoCheck = True}
            Controls.Add(_box)
            HookChild(_box)
            AddHandler _box.CheckedChanged, Sub()
                                                If Updating = 0 Then SetEditValue(If(_box.Checked, Properties.ValueChecked, Properties.ValueUnchecked), False)
                                            End Sub
            MyBase.BackColor = Color.Transparent
            MyBase.EditValue = False
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit With {.BorderStyle = BorderStyles.NoBorder}
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                Return _box
            End Get
        End Property
        Public Property Checked As Boolean
            Get
                Return Properties.ToBoolean(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property
        Public Property CheckState As CheckState
            Get
                ' Only Checked and Unchecked are ever reported, and setting Indeterminate unchecks
                ' the box, unlike DevExpress's CheckEdit, which can hold a grayed third state when
                ' grayed values are allowed.
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = value = CheckState.Checked
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, e)
            RaiseEvent CheckStateChanged(Me, e)
            Properties.RaiseCheckedChanged(Me, e)
        End Sub
        Protected Overrides Sub UpdateDisplay()
            If _box Is Nothing Then Return
            Updating += 1
            _box.Checked = Checked
            Updating -= 1
        End Sub
        Protected Overrides Sub OnPropertiesChanged()
            If _box Is Nothing Then Return
            Dim p = Properties
            _box.Text = p.Caption
            _box.AutoCheck = Not p.ReadOnly
            _box.ForeColor = EffectiveForeColor()
            _box.Font = EffectiveFont()
            If p.ReadOnly AndAlso p.AppearanceReadOnly.Options.UseBackColor Then _box.BackColor = p.AppearanceReadOnly.BackColor Else If p.Appearance.Options.UseBackColor Then _box.BackColor = p.Appearance.BackColor
            MyBase.OnPropertiesChanged()
        End Sub
        Public Sub Toggle()
            If Not Properties.ReadOnly Then Checked = Not Checked
        End Sub
    End Class

    ' A group of radio buttons; EditValue is the Value of the chosen item.
    Public Class RadioGroup
        Inherits BaseEdit
        Private ReadOnly _radios As New List(Of RadioButton)
        Public Event SelectedIndexChanged As EventHandler
        Private _lastIndex As Integer = -1
        Public Sub New()
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 96)
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Dim items = Properties.Items
                For i = 0 To items.Count - 1
                    If ListSourceHelper.ValuesEqual(items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Properties.Items.Count Then EditValue = Properties.Items(value).Value
            End Set
        End Property
        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                Dim i = SelectedIndex
                Return If(i >= 0 AndAlso i < _radios.Count, _radios(i), _radios.FirstOrDefault())
            End Get
        End Property
        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim i = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub
        Protected Overrides Sub OnPropertiesChanged()
            If _radios Is Nothing Then Return
            Dim items = Properties.Items
            If _radios.Count <> items.Count Then
                For Each r In _radios
                    Controls.Remove(r) : r.Dispose()
                Next
                _radios.Clear()
                For i = 0 To items.Count - 1
                    Dim idx = i
                    Dim r As New RadioButton With {.AutoCheck = False, .BackColor = Color.Transparent}
                    HookChild(r)
                    AddHandler r.Click, Sub()
                                            If Not Properties.ReadOnly AndAlso Properties.Items(idx).Enabled Then SelectedIndex = idx
                                        End Sub
                    _radios.Add(r) : Controls.Add(r)
                Next
            End If
            For i = 0 To items.Count - 1
                _radios(i).Text = items(i).Description : _radios(i).Enabled = items(i).Enabled
                _radios(i).ForeColor = EffectiveForeColor() : _radios(i).Font = EffectiveFont()
            Next
            LayoutRadios()
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overrides Sub UpdateDisplay()
            If _radios Is Nothing Then Return
            Dim sel = SelectedIndex
            For i = 0 To _radios.Count - 1
                _radios(i).Checked = i = sel
            Next
            Invalidate()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : LayoutRadios()
        End Sub
        ' Items in Properties.Columns columns (0: one row when the editor is wide, else one column).
        Private Sub LayoutRadios()
            Dim n = _radios.Count
            If n = 0 Then Return
            Dim area = ClientRectangle
            area.Inflate(-BorderWidth - 2, -BorderWidth - 1)
            Dim cols = Properties.Columns
            If cols <= 0 Then cols = If(area.Width >= area.Height * 2 AndAlso area.Height < (Font.Height + 8) * n, n, 1)
            Dim rows = CInt(Math.Ceiling(n / cols))
            Dim cw = area.Width \ cols, rh = area.Height \ rows
            For i = 0 To n - 1
                _radios(i).Bounds = New Rectangle(area.X + (i Mod cols) * cw, area.Y + (i \ cols) * rh, cw, rh)
            Next
        End Sub
    End Class

    ' Shows an image (EditValue: an Image or its bytes) sized by Properties.SizeMode.
    Public Class PictureEdit
        Inherits BaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Public Property Image As Image
            Get
                If TypeOf EditValue Is Image Then Return DirectCast(EditValue, Image)
                If TypeOf EditValue Is Byte() Then
                    Try
                        Return Image.FromStream(New IO.MemoryStream(DirectCast(EditValue, Byte())))
                    Catch ex As Exception
                    End Try
                End If
                Return Nothing
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim img = Image
            If img Is Nothing Then Return
            Dim area = ClientRectangle
            area.Inflate(-BorderWidth, -BorderWidth)
            Dim r As Rectangle
            Select Case Properties.SizeMode
                Case PictureSizeMode.Stretch
                    r = area
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze
                    Dim s = Math.Min(area.Width / img.Width, area.Height / img.Height)
                    If Properties.SizeMode = PictureSizeMode.Squeeze Then s = Math.Min(s, 1.0)
                    Dim w = CInt(img.Width * s), h = CInt(img.Height * s)
                    r = New Rectangle(area.X + (area.Width - w) \ 2, area.Y + (area.Height - h) \ 2, w, h)
                Case PictureSizeMode.StretchHorizontal
                    r = New Rectangle(area.X, area.Y + (area.Height - img.Height) \ 2, area.Width, img.Height)
                Case PictureSizeMode.StretchVertical
                    r = New Rectangle(area.X + (area.Width - img.Width) \ 2, area.Y, img.Width, area.Height)
                Case Else
                    r = New Rectangle(area.X + (area.Width - img.Width) \ 2, area.Y + (area.Height - img.Height) \ 2, img.Width, img.Height)
            End Select
            e.Graphics.SetClip(area)
            e.Graphics.DrawImage(img, r)
        End Sub
        Public Sub LoadImage()
            If Properties.ReadOnly Then Return
            Using d As New OpenFileDialog With {.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif|*.*|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then Image = Image.FromFile(d.FileName)
            End Using
        End Sub
    End Class
End Namespace
