' Stands for DevExpress (XtraEditors.Repository, .Controls, .Mask): editor settings (repository items), editor buttons, list items, masks.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
    End Enum
    Public Class MaskProperties
        Public Event Changed As EventHandler
        Private _mask As String = "", _type As MaskType
        Public Property EditMask As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = If(value, "") : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property MaskType As MaskType
            Get
                Return _type
            End Get
            Set(value As MaskType)
                _type = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
    End Class
    ' Mask settings as name/value pairs: "MaskManagerType" (a type) and "mask" (the mask text).
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Event Changed As EventHandler
        Public Sub [Set](name As String, value As Object)
            _values(name) = value : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            Return If(_values.TryGetValue(name, v), v, Nothing)
        End Function
        Public ReadOnly Property MaskExpression As String
            Get
                Return If(TryCast([Get]("mask"), String), "")
            End Get
        End Property
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return Object.Equals([Get]("MaskManagerType"), GetType(DevExpress.Data.Mask.NumericMaskManager))
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph = 0
        Down = 1
        Up = 2
        Left = 3
        Right = 4
        Ellipsis = 5
        Delete = 6
        OK = 7
        Plus = 8
        Minus = 9
        Redo = 10
        Undo = 11
        Combo = 12
        SpinUp = 13
        SpinDown = 14
        SpinLeft = 15
        SpinRight = 16
        Close = 17
        DropDown = 18
        Search = 19
        Clear = 20
        Separator = 21
    End Enum
    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        HotFlat = 4
        UltraFlat = 5
        Style3D = 6
        Office2003 = 7
    End Enum
    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum
    Public Enum StyleIndeterminate
        Grayed = 0
        Unchecked = 1
        Inactive = 2
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum
    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        StretchHorizontal = 3
        StretchVertical = 4
        Squeeze = 5
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptionsBase
    End Class

    ' A button of a ButtonEdit; changing Kind, Caption, Visible or Enabled redraws the editor.
    Public Class EditorButton
        Private _kind As ButtonPredefines = ButtonPredefines.Ellipsis, _caption As String = "", _visible As Boolean = True, _enabled As Boolean = True
        Private _image As Image
        Friend Collection As EditorButtonCollection
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property Shortcut As KeyShortcut = KeyShortcut.Empty
        Public ReadOnly Property ImageOptions As New EditorButtonImageOptions
        Public ReadOnly Property Appearance As New SerializableAppearanceObject
        Public Sub New()
            AddHandler ImageOptions.Changed, Sub() Changed()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.New() : _kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As SerializableAppearanceObject,
                       appearanceHovered As SerializableAppearanceObject, appearancePressed As SerializableAppearanceObject,
                       appearanceDisabled As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            Me.New() : _kind = kind : _caption = If(caption, "") : Me.Width = width : _enabled = enabled : _visible = visible : Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions.Image = imageOptions.Image
            If shortcut IsNot Nothing Then Me.Shortcut = shortcut
            If appearance IsNot Nothing Then Me.Appearance.Assign(appearance)
            Me.ToolTip = If(toolTip, "") : Me.Tag = tag : Me.SuperTip = superTip
        End Sub
        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value : Changed()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Changed()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return If(_image, ImageOptions.Image)
            End Get
            Set(value As Image)
                ' In this stub, the image goes into a separate field and ImageOptions.Image stays
                ' as it was; the getter returns that field first and falls back to
                ' ImageOptions.Image. In DevExpress, Image passes straight through to
                ' ImageOptions.Image.
                _image = value : Changed()
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property
        Private Sub Changed()
            If Collection IsNot Nothing Then Collection.OnChanged()
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler
        ' The button an editor starts with; the designer's AddRange replaces it.
        Friend DefaultButton As EditorButton
        Friend Sub OnChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub AddRange(buttons As EditorButton())
            If DefaultButton IsNot Nothing AndAlso Count = 1 AndAlso Me(0) Is DefaultButton Then Clear()
            DefaultButton = Nothing
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Collection = Me : MyBase.InsertItem(index, item) : OnChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            item.Collection = Me : MyBase.SetItem(index, item) : OnChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Collection = Nothing : MyBase.RemoveItem(index) : OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each b In Me
                b.Collection = Nothing
            Next
            MyBase.ClearItems() : OnChanged()
        End Sub
        Public Sub Assign(src As EditorButtonCollection)
            Clear()
            For Each b In src
                Dim n As New EditorButton(b.Kind) With {.Caption = b.Caption, .Width = b.Width, .Enabled = b.Enabled, .Visible = b.Visible, .IsLeft = b.IsLeft, .ToolTip = b.ToolTip, .Tag = b.Tag, .Shortcut = b.Shortcut}
                n.ImageOptions.Image = b.ImageOptions.Image
                Add(n)
            Next
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class LookUpColumnInfo
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public ReadOnly Property FormatInfo As New FormatInfo
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption) : Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption, width)
            FormatInfo.FormatType = formatType : FormatInfo.FormatString = formatString
            Me.Visible = visible : Me.Alignment = alignment : Me.SortOrder = sortOrder : Me.AllowSort = allowSort
        End Sub
        Public Property FormatType As FormatType
            Get
                Return FormatInfo.FormatType
            End Get
            Set(value As FormatType)
                FormatInfo.FormatType = value
            End Set
        End Property
        Public Property FormatString As String
            Get
                Return FormatInfo.FormatString
            End Get
            Set(value As String)
                FormatInfo.FormatString = value
            End Set
        End Property
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
        Public Overloads Sub AddRange(cols As LookUpColumnInfo())
            MyBase.AddRange(cols)
        End Sub
        Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description) : Me.Enabled = enabled
        End Sub
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
    Public Class ImageComboBoxItem
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description : Me.Value = value : Me.ImageIndex = imageIndex
        End Sub
        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
    Public Class CheckedListBoxItem
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property CheckState As CheckState
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Overrides Function ToString() As String
            Return If(Description <> "", Description, Convert.ToString(Value))
        End Function
    End Class

    ' Items of list editors (combo boxes, radio groups ...): a list that tells its owner when it changes.
    Public Class ItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(values As T())
            For Each i In values
                Items.Add(i)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class ComboBoxItemCollection
        Inherits ItemCollection(Of Object)
    End Class
    Public Class RadioGroupItemCollection
        Inherits ItemCollection(Of RadioGroupItem)
    End Class
    Public Class ImageComboBoxItemCollection
        Inherits ItemCollection(Of ImageComboBoxItem)
    End Class
    Public Class CheckedListBoxItemCollection
        Inherits ItemCollection(Of CheckedListBoxItem)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Enum CalendarView
        [Default] = 0
        Classic = 1
        Vista = 2
        TouchUI = 3
        Fluent = 4
        Simple = 5
    End Enum

    ' Settings of an editor; also the in-place editor of a grid column or bar item (CreateEditor, GetDisplayText).
    ' Handlers attached to its events run when any editor that uses it raises them (sender = the editor).
    <ToolboxItem(False)>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean, _nullText As String = "", _maxLength As Integer, _init As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property EditValueChangedFiringMode As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property UseSystemPasswordChar As Boolean
        ''' <summary>Raised when a setting that changes the look or behaviour of editors changes.</summary>
        Public Event PropertiesChanged As EventHandler
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As CancelEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event Validating As CancelEventHandler

        Public Sub New()
            AddHandler Appearance.Changed, AddressOf Changed
            AddHandler AppearanceReadOnly.Changed, AddressOf Changed
        End Sub
        Protected Sub Changed(sender As Object, e As EventArgs)
            OnPropertiesChanged()
        End Sub
        Protected Friend Sub OnPropertiesChanged()
            If _init = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "BaseEdit"
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            OnPropertiesChanged()
        End Sub
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return _init > 0
            End Get
        End Property

        ' A new editor of the matching kind that works on this item (same settings, events raised here).
        Public Overridable Function CreateEditor() As BaseEdit
            Dim ed = CreateEditorInstance()
            ed.InplaceEditor = True
            ed.SetProperties(Me)
            Return ed
        End Function
        Protected Overridable Function CreateEditorInstance() As BaseEdit
            Return New TextEdit
        End Function

        ' The text an editor using this item shows for a value (null shows NullText).
        Public Overridable Function GetDisplayText(editValue As Object) As String
            If IsNullValue(editValue) Then Return NullText
            Return DisplayFormat.GetDisplayText(editValue)
        End Function
        Public Function GetDisplayText(format As FormatInfo, editValue As Object) As String
            If IsNullValue(editValue) Then Return NullText
            Return If(format, DisplayFormat).GetDisplayText(editValue)
        End Function
        Public Shared Function IsNullValue(v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v)
        End Function

        ' Copies the settings of another item of the same kind.
        Public Overridable Sub Assign(item As RepositoryItem)
            BeginInit()
            Name = item.Name : Tag = item.Tag : AutoHeight = item.AutoHeight : AllowFocused = item.AllowFocused : BorderStyle = item.BorderStyle
            [ReadOnly] = item.ReadOnly : NullText = item.NullText : MaxLength = item.MaxLength : NullValuePrompt = item.NullValuePrompt
            UseSystemPasswordChar = item.UseSystemPasswordChar
            Appearance.Assign(item.Appearance) : AppearanceReadOnly.Assign(item.AppearanceReadOnly)
            DisplayFormat.Assign(item.DisplayFormat) : EditFormat.Assign(item.EditFormat)
            EndInit()
        End Sub

        Protected Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Protected Friend Sub RaiseEditValueChanging(sender As Object, e As CancelEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Protected Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Protected Friend Sub RaiseKeyUp(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyUp(sender, e)
        End Sub
        Protected Friend Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub
        Protected Friend Sub RaiseEnter(sender As Object, e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub
        Protected Friend Sub RaiseLeave(sender As Object, e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub
        Protected Friend Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Protected Friend Sub RaiseDoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub
        Protected Friend Sub RaiseValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New Mask.MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
        Public Property CharacterCasing As CharacterCasing
        Public Property PasswordChar As Char
        Public Property HideSelection As Boolean = True
        Public Event TextChanged As EventHandler
        Public Sub New()
            AddHandler Mask.Changed, AddressOf Changed
            AddHandler MaskSettings.Changed, AddressOf Changed
        End Sub
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New TextEdit
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property
        ' The mask text ("n2") when the mask is numeric, else Nothing.
        Public ReadOnly Property NumericMask As String
            Get
                If MaskSettings.IsNumeric Then Return If(MaskSettings.MaskExpression = "", "n", MaskSettings.MaskExpression)
                If Mask.MaskType = XtraEditors.Mask.MaskType.Numeric Then Return If(Mask.EditMask = "", "n", Mask.EditMask)
                Return Nothing
            End Get
        End Property
        ' Numbers edited here are kept as Decimal.
        Public Overridable ReadOnly Property IsNumericEditor As Boolean
            Get
                Return NumericMask IsNot Nothing OrElse (EditFormat.FormatType = FormatType.Numeric AndAlso EditFormat.FormatString <> "")
            End Get
        End Property
        Public Overrides Function GetDisplayText(editValue As Object) As String
            If IsNullValue(editValue) Then Return NullText
            Dim nm = NumericMask
            If nm IsNot Nothing AndAlso (UseMaskAsDisplayFormat OrElse Mask.UseMaskAsDisplayFormat OrElse DisplayFormat.FormatString = "") Then
                Dim d As Decimal
                If TryToDecimal(editValue, d) Then
                    Try
                        Return d.ToString(nm)
                    Catch ex As FormatException
                    End Try
                End If
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function
        ' The text shown while editing a value.
        Public Overridable Function GetEditText(editValue As Object) As String
            If IsNullValue(editValue) Then Return ""
            If EditFormat.FormatString <> "" Then Return EditFormat.GetDisplayText(editValue)
            Dim nm = NumericMask
            If nm IsNot Nothing Then
                Dim d As Decimal
                If TryToDecimal(editValue, d) Then
                    Try
                        Return d.ToString(nm)
                    Catch ex As FormatException
                    End Try
                End If
            End If
            Return Convert.ToString(editValue)
        End Function
        ' The value for a typed text (a Decimal for numeric editors, Nothing for an empty text there).
        Public Overridable Function ParseEditText(text As String, oldValue As Object) As Object
            If Not IsNumericEditor Then Return text
            If text.Trim = "" Then Return Nothing
            Dim d As Decimal
            If Decimal.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
            Return oldValue
        End Function
        Public Shared Function TryToDecimal(v As Object, ByRef d As Decimal) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            If TypeOf v Is String Then Return Decimal.TryParse(CStr(v), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d)
            If TypeOf v Is IConvertible AndAlso Not TypeOf v Is Date AndAlso Not TypeOf v Is Boolean AndAlso Not TypeOf v Is Char Then
                Try
                    d = Convert.ToDecimal(v) : Return True
                Catch ex As Exception
                End Try
            End If
            Return False
        End Function
        Protected Friend Sub RaiseTextChanged(sender As Object, e As EventArgs)
            RaiseEvent TextChanged(sender, e)
        End Sub
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim t = TryCast(item, RepositoryItemTextEdit)
            If t Is Nothing Then Return
            Mask.EditMask = t.Mask.EditMask : Mask.MaskType = t.Mask.MaskType : Mask.UseMaskAsDisplayFormat = t.Mask.UseMaskAsDisplayFormat
            If t.MaskSettings.Get("MaskManagerType") IsNot Nothing Then MaskSettings.Set("MaskManagerType", t.MaskSettings.Get("MaskManagerType"))
            If t.MaskSettings.Get("mask") IsNot Nothing Then MaskSettings.Set("mask", t.MaskSettings.Get("mask"))
            UseMaskAsDisplayFormat = t.UseMaskAsDisplayFormat : CharacterCasing = t.CharacterCasing
        End Sub
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New MemoEdit
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Sub New()
            AddHandler Buttons.CollectionChanged, AddressOf Changed
            Buttons.DefaultButton = New EditorButton(DefaultButtonKind)
            Buttons.Add(Buttons.DefaultButton)
        End Sub
        Protected Overridable ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Ellipsis
            End Get
        End Property
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value : OnPropertiesChanged()
            End Set
        End Property
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New ButtonEdit
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ButtonEdit"
            End Get
        End Property
        Protected Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            ' In this stub, ButtonPressed and ButtonClick are both raised by one call,
            ' ButtonPressed first. In DevExpress, ButtonPressed is raised when the button is
            ' pressed down, and ButtonClick only when it is then released over the same button.
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim b = TryCast(item, RepositoryItemButtonEdit)
            If b IsNot Nothing Then Buttons.Assign(b.Buttons) : TextEditStyle = b.TextEditStyle
        End Sub
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property PopupFormMinSize As Size
        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler
        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Combo
            End Get
        End Property
        Protected Friend Function RaiseQueryPopUp(sender As Object) As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(sender, e)
            ' This stub opens no drop-down window: Popup is raised right after QueryPopUp unless a
            ' handler cancels it. In DevExpress, Popup is raised once the drop-down has actually
            ' opened.
            If Not e.Cancel Then RaiseEvent Popup(sender, EventArgs.Empty)
            Return Not e.Cancel
        End Function
        Protected Friend Sub RaiseClosed(sender As Object)
            RaiseEvent Closed(sender, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7
        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf Changed
        End Sub
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New ComboBoxEdit
        End Function
        Protected Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
            RaiseEvent SelectedValueChanged(sender, e)
        End Sub
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim c = TryCast(item, RepositoryItemComboBox)
            If c IsNot Nothing Then Items.Clear() : Items.AddRange(c.Items.ToArray())
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf Changed
        End Sub
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New ImageComboBoxEdit
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim it = Items.FirstOrDefault(Function(i) ListSourceHelper.ValuesEqual(i.Value, editValue))
            Return If(it Is Nothing, MyBase.GetDisplayText(editValue), it.Description)
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property SeparatorChar As Char = ","c
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New CheckedComboBoxEdit
        End Function
    End Class

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private _ds As Object, _display As String = "", _value As String = ""
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(v As Object)
                _ds = v : OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(v As String)
                _display = If(v, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(v As String)
                _value = If(v, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Sub New()
            TextEditStyle = TextEditStyles.Standard
        End Sub
        ' The data-source rows (DataRowView or list objects).
        Public Function GetRows() As IList
            Return ListSourceHelper.GetList(DataSource)
        End Function
        Public Function GetRowValue(row As Object) As Object
            Return ListSourceHelper.GetField(row, If(ValueMember = "", DisplayMember, ValueMember))
        End Function
        Public Function GetRowDisplay(row As Object) As String
            Dim v = ListSourceHelper.GetField(row, If(DisplayMember = "", ValueMember, DisplayMember))
            Return If(IsNullValue(v), "", Convert.ToString(v))
        End Function
        ' The row whose ValueMember equals the value (numbers of other types match).
        Public Function GetRowByKeyValue(value As Object) As Object
            If IsNullValue(value) Then Return Nothing
            For Each r In GetRows()
                If ListSourceHelper.ValuesEqual(GetRowValue(r), value) Then Return r
            Next
            Return Nothing
        End Function
        Public Function GetIndexByKeyValue(value As Object) As Integer
            If IsNullValue(value) Then Return -1
            Dim rows = GetRows()
            For i = 0 To rows.Count - 1
                If ListSourceHelper.ValuesEqual(GetRowValue(rows(i)), value) Then Return i
            Next
            Return -1
        End Function
        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim rows = GetRows()
            If rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return ListSourceHelper.GetField(rows(rowIndex), fieldName)
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            If IsNullValue(editValue) Then Return NullText
            Dim r = GetRowByKeyValue(editValue)
            If r Is Nothing Then Return NullText
            Dim v = ListSourceHelper.GetField(r, If(DisplayMember = "", ValueMember, DisplayMember))
            Return If(DisplayFormat.FormatString <> "", DisplayFormat.GetDisplayText(v), If(IsNullValue(v), "", Convert.ToString(v)))
        End Function
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim l = TryCast(item, RepositoryItemLookUpEditBase)
            If l IsNot Nothing Then DataSource = l.DataSource : DisplayMember = l.DisplayMember : ValueMember = l.ValueMember
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowLines As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property SearchMode As Integer
        Public Property BestFitMode As Integer
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New LookUpEdit
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim l = TryCast(item, RepositoryItemLookUpEdit)
            If l IsNot Nothing Then Columns.Clear() : Columns.AddRange(l.Columns.ToArray())
        End Sub
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MaxValue
        Public Property CalendarView As CalendarView
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime : DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime : EditFormat.FormatString = "d"
        End Sub
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New DateEdit
        End Function
        Public Overrides ReadOnly Property IsNumericEditor As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides Function ParseEditText(text As String, oldValue As Object) As Object
            If text.Trim = "" Then Return Nothing
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return oldValue
        End Function
    End Class

    ' Settings of the time part of a calendar.
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Property ButtonsStyle As BorderStyles
        Public Sub New()
            ' This stub starts the time editor with no buttons by emptying the collection that the
            ' ButtonEdit constructor filled. In DevExpress, a new time editor shows its own
            ' button.
            Buttons.Clear()
        End Sub
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
        Public Property Precision As Integer = 6
        Public Overrides ReadOnly Property IsNumericEditor As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New CalcEdit
        End Function
        Public Overrides Function ParseEditText(text As String, oldValue As Object) As Object
            Dim v = MyBase.ParseEditText(text, oldValue)
            Return If(v Is Nothing, 0D, v)
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1
        Public Property IsFloatValue As Boolean = True
        ' The Combo button of a spin editor is drawn as the up/down pair.
        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Combo
            End Get
        End Property
        Public Overrides ReadOnly Property IsNumericEditor As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New SpinEdit
        End Function
        ' The value kept within MinValue..MaxValue (no limit when both are 0).
        Public Function Clamp(d As Decimal) As Decimal
            If MinValue = 0 AndAlso MaxValue = 0 Then Return d
            Return Math.Min(Math.Max(d, MinValue), MaxValue)
        End Function
        Public Overrides Function ParseEditText(text As String, oldValue As Object) As Object
            Dim v = MyBase.ParseEditText(text, oldValue)
            If v Is Nothing Then Return 0D
            Dim d As Decimal
            Return If(TryToDecimal(v, d), Clamp(d), v)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property NullStyle As StyleIndeterminate
        Public Property AllowGrayed As Boolean
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property GlyphAlignment As HorzAlignment
        Public Event CheckedChanged As EventHandler
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New CheckEdit
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property
        ' True/False for a value (null and unknown values count as unchecked).
        Public Function ToBoolean(v As Object) As Boolean
            If IsNullValue(v) Then Return False
            If ListSourceHelper.ValuesEqual(v, ValueChecked) Then Return True
            If TypeOf v Is Boolean Then Return CBool(v)
            Dim d As Decimal
            If RepositoryItemTextEdit.TryToDecimal(v, d) Then Return d <> 0
            Dim b As Boolean
            Return Boolean.TryParse(Convert.ToString(v), b) AndAlso b
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Return ToBoolean(editValue).ToString()
        End Function
        Protected Friend Sub RaiseCheckedChanged(sender As Object, e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim c = TryCast(item, RepositoryItemCheckEdit)
            If c IsNot Nothing Then Caption = c.Caption : NullStyle = c.NullStyle : ValueChecked = c.ValueChecked : ValueUnchecked = c.ValueUnchecked
        End Sub
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf Changed
        End Sub
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New RadioGroup
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim it = Items.FirstOrDefault(Function(i) ListSourceHelper.ValuesEqual(i.Value, editValue))
            Return If(it Is Nothing, MyBase.GetDisplayText(editValue), it.Description)
        End Function
        Protected Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private _size As PictureSizeMode
        Public Property ShowMenu As Boolean = True
        Public Property ShowEditMenuItem As DefaultBoolean
        Public Property ShowZoomSubMenu As DefaultBoolean
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property SizeMode As PictureSizeMode
            Get
                Return _size
            End Get
            Set(value As PictureSizeMode)
                _size = value : OnPropertiesChanged()
            End Set
        End Property
        Protected Overrides Function CreateEditorInstance() As BaseEdit
            Return New PictureEdit
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Return ""
        End Function
    End Class

    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ' Reads rows and fields of a data source (DataTable, DataView, DataSet, IListSource, lists, sequences).
    Public NotInheritable Class ListSourceHelper
        Private Sub New()
        End Sub
        Public Shared Function GetList(ds As Object) As IList
            If ds Is Nothing OrElse TypeOf ds Is String Then Return New Object() {}
            If TypeOf ds Is DataSet Then ds = If(DirectCast(ds, DataSet).Tables.Count > 0, DirectCast(ds, DataSet).Tables(0), Nothing)
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is IListSource Then Return DirectCast(ds, IListSource).GetList()
            If TypeOf ds Is IList Then Return DirectCast(ds, IList)
            If TypeOf ds Is IEnumerable Then Return DirectCast(ds, IEnumerable).Cast(Of Object)().ToList()
            Return New Object() {}
        End Function
        Public Shared Function GetField(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(field) Then Return row
            If TypeOf row Is DataRowView Then
                Dim rv = DirectCast(row, DataRowView)
                Return If(rv.Row.Table.Columns.Contains(field), rv(field), Nothing)
            End If
            If TypeOf row Is DataRow Then
                Dim dr = DirectCast(row, DataRow)
                Return If(dr.Table.Columns.Contains(field), dr(field), Nothing)
            End If
            Dim pd = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(row))
        End Function
        Public Shared Function GetFieldNames(list As IList) As String()
            If TypeOf list Is DataView Then Return DirectCast(list, DataView).Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray()
            If list.Count = 0 Then Return New String() {}
            Return TypeDescriptor.GetProperties(list(0)).Cast(Of PropertyDescriptor).Select(Function(p) p.Name).ToArray()
        End Function
        ' Equality of key values: numbers of any type (and numeric strings) compare by value, strings ignore case and surrounding blanks.
        Public Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            Dim an = a Is Nothing OrElse IsDBNull(a), bn = b Is Nothing OrElse IsDBNull(b)
            If an OrElse bn Then Return an AndAlso bn
            If a.Equals(b) Then Return True
            Dim da, db As Decimal
            If IsNumber(a) OrElse IsNumber(b) Then
                If RepositoryItemTextEdit.TryToDecimal(ToNum(a), da) AndAlso RepositoryItemTextEdit.TryToDecimal(ToNum(b), db) Then Return da = db
                Return False
            End If
            Return String.Equals(Convert.ToString(a).Trim, Convert.ToString(b).Trim, StringComparison.OrdinalIgnoreCase)
        End Function
        Private Shared Function ToNum(v As Object) As Object
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            Return v
        End Function
        Private Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    Return True
            End Select
            Return False
        End Function
    End Class
End Namespace
