' Stands for DevExpress (Utils, LookAndFeel, Data): appearance, formats, tool tips, image collections, enums.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum
    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum
    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum
    Public Enum GroupStyle
        [Default] = 0
        Standard = 1
        Light = 2
        Title = 3
        Card = 4
        Office = 5
        UltraFlat = 6
    End Enum
    Public Enum GroupElementLocation
        [Default] = 0
        BeforeText = 1
        AfterText = 2
    End Enum
    Public Enum ToolTipAnchor
        [Default] = 0
        [Object] = 1
        Cursor = 2
    End Enum

    ' Formats a value the way DisplayFormat/EditFormat describe ("n2", "{0:n2}", "g" ...).
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim fs = If(FormatString, "")
            If FormatType = FormatType.None OrElse fs = "" Then
                If fs.Contains("{0") Then Return String.Format(fs, value)
                Return Convert.ToString(value)
            End If
            Dim v As Object = value
            If TypeOf v Is String Then
                Dim d As Decimal, dt As Date
                If FormatType = FormatType.Numeric AndAlso Decimal.TryParse(CStr(v), d) Then v = d
                If FormatType = FormatType.DateTime AndAlso Date.TryParse(CStr(v), dt) Then v = dt
            End If
            Try
                If fs.Contains("{0") Then Return String.Format(fs, v)
                If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(fs, Nothing)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(v)
        End Function
        Public Sub Assign(src As FormatInfo)
            FormatType = src.FormatType : FormatString = src.FormatString
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Integer
        Public ReadOnly Property ContentAlignment As ContentAlignment
            Get
                Dim h = If(HAlignment = HorzAlignment.Center, 1, If(HAlignment = HorzAlignment.Far, 2, 0))
                Dim v = If(VAlignment = VertAlignment.Top, 0, If(VAlignment = VertAlignment.Bottom, 2, 1))
                Return CType(1 << (v * 4 + h), ContentAlignment)
            End Get
        End Property
        Public ReadOnly Property HorizontalAlignment As HorizontalAlignment
            Get
                Return If(HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, If(HAlignment = HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left))
            End Get
        End Property
    End Class

    ' Colours and font of a part of a control. Setting a value turns its Use* option on, as the designer expects; Changed tells the owner.
    Public Class AppearanceObject
        Private _back, _back2, _fore, _border As Color
        Private _font As Font, _image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Event Changed As EventHandler
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                _back2 = value : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value : Options.UseBorderColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : Options.UseImage = value IsNot Nothing : OnChanged()
            End Set
        End Property
        Public Property FontStyleDelta As FontStyle
        Public Property FontSizeDelta As Integer
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ' Applies the colours and font that are set to a plain WinForms control.
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If Options.UseBackColor AndAlso Not _back.IsEmpty Then c.BackColor = _back
            If Options.UseForeColor AndAlso Not _fore.IsEmpty Then c.ForeColor = _fore
            If Options.UseFont AndAlso _font IsNot Nothing Then c.Font = _font
        End Sub
        Public Sub Assign(src As AppearanceObject)
            If src Is Nothing Then Return
            _back = src._back : _back2 = src._back2 : _fore = src._fore : _border = src._border : _font = src._font : _image = src._image
            Options.UseBackColor = src.Options.UseBackColor : Options.UseForeColor = src.Options.UseForeColor : Options.UseFont = src.Options.UseFont
            Options.UseBorderColor = src.Options.UseBorderColor : Options.UseTextOptions = src.Options.UseTextOptions : Options.UseImage = src.Options.UseImage
            TextOptions.HAlignment = src.TextOptions.HAlignment : TextOptions.VAlignment = src.TextOptions.VAlignment : TextOptions.WordWrap = src.TextOptions.WordWrap
            OnChanged()
        End Sub
    End Class
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
        Public Shared ReadOnly Property Empty As New KeyShortcut(Keys.None)
        Public Overrides Function ToString() As String
            Return If(IsExist, New KeysConverter().ConvertToString(Key), "")
        End Function
    End Class

    Public Class ImageOptionsBase
        Private _image, _large As Image, _icon As Icon
        Public Event Changed As EventHandler
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return _large
            End Get
            Set(value As Image)
                _large = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SvgImage As Object
        Public Property ImageToTextAlignment As Integer
        Public Property ImageIndex As Integer = -1
        Public Property Location As Integer
    End Class

    ' Tool tips: the text of the items is shown as a plain tool tip.
    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property AllowHtmlText As DefaultBoolean
        Public ReadOnly Property ImageOptions As New ImageOptionsBase
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Where(Function(i) Not TypeOf i Is ToolTipSeparatorItem AndAlso i.Text <> "").Select(Function(i) i.Text))
        End Function
    End Class

    ' Images kept by ImageCollection; serialisable so that a resx can hold it.
    <Serializable()>
    Public Class ImageCollectionStreamer
        Implements ISerializable
        Public ReadOnly Property Images As New List(Of Image)
        Public Sub New()
        End Sub
        Public Sub New(images As IEnumerable(Of Image))
            If images IsNot Nothing Then Me.Images.AddRange(images)
        End Sub
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            For Each e As SerializationEntry In info
                If TypeOf e.Value Is Image Then
                    Images.Add(DirectCast(e.Value, Image))
                ElseIf TypeOf e.Value Is Byte() Then
                    Try
                        Images.Add(Image.FromStream(New IO.MemoryStream(DirectCast(e.Value, Byte()))))
                    Catch ex As Exception
                    End Try
                End If
            Next
        End Sub
        Public Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            For i = 0 To Images.Count - 1
                Dim ms As New IO.MemoryStream
                Images(i).Save(ms, Imaging.ImageFormat.Png)
                info.AddValue("Image" & i, ms.ToArray())
            Next
        End Sub
    End Class
    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Private ReadOnly _keys As New Dictionary(Of Integer, String)
        Public Sub SetKeyName(index As Integer, name As String)
            _keys(index) = name
        End Sub
        Public Overloads ReadOnly Property Item(key As String) As Image
            Get
                For Each kv In _keys
                    If kv.Value = key AndAlso kv.Key < Count Then Return Me(kv.Key)
                Next
                Return Nothing
            End Get
        End Property
    End Class
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As New Size(16, 16)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return New ImageCollectionStreamer(Images)
            End Get
            Set(value As ImageCollectionStreamer)
                Images.Clear()
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DeserializationSettings
        Private Shared ReadOnly _trusted As New List(Of Type)
        Public Shared Sub RegisterTrustedClass(t As Type)
            If Not _trusted.Contains(t) Then _trusted.Add(t)
        End Sub
        Public Shared Function IsTrusted(t As Type) As Boolean
            Return _trusted.Contains(t)
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default] = 0
        Stretch = 1
        ZoomInside = 2
        MiddleCenter = 3
    End Enum
End Namespace

Namespace DevExpress.Utils.Behaviors
    ' Holds behaviours attached to controls; none are attached in this project.
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        Skin = 4
    End Enum
    ' Skin settings: the names are kept (there is no theming engine); StyleChanged fires when they change.
    Public Class UserLookAndFeel
        Private _skin As String = "The Bezier", _palette As String = ""
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Event StyleChanged As EventHandler
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property TouchUIMode As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property TouchScaleFactor As Single = 1
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseWindowsXPTheme As Boolean
        Public ReadOnly Property ActiveSkinName As String
            Get
                Return If(Me IsNot [Default] AndAlso UseDefaultLookAndFeel, [Default].ActiveSkinName, _skin)
            End Get
        End Property
        Public ReadOnly Property ActiveSvgPaletteName As String
            Get
                Return If(Me IsNot [Default] AndAlso UseDefaultLookAndFeel, [Default].ActiveSvgPaletteName, _palette)
            End Get
        End Property
        Public Property SkinName As String
            Get
                Return ActiveSkinName
            End Get
            Set(value As String)
                SetSkinStyle(value)
            End Set
        End Property
        Public Sub SetSkinStyle(skinName As String, Optional paletteName As String = "")
            _skin = If(skinName, "") : _palette = If(paletteName, "")
            If Me IsNot [Default] Then UseDefaultLookAndFeel = False
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
    End Class
    ''' <summary>
    ''' These colours are fixed in this stub, whereas DevExpress DXSkinColors take their values from
    ''' the active skin and change with it.
    ''' </summary>
    Public Class DXSkinColors
        Public Class ForeColors
            Public Shared ReadOnly Property Critical As Color = Color.FromArgb(220, 53, 69)
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(0, 120, 215)
            Public Shared ReadOnly Property Warning As Color = Color.FromArgb(255, 140, 0)
            Public Shared ReadOnly Property Information As Color = Color.FromArgb(0, 120, 215)
        End Class
        Public Class FillColors
            Public Shared ReadOnly Property Primary As Color = Color.FromArgb(0, 120, 215)
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(220, 53, 69)
            Public Shared ReadOnly Property Success As Color = Color.FromArgb(40, 167, 69)
            Public Shared ReadOnly Property Warning As Color = Color.FromArgb(255, 193, 7)
        End Class
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum
    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
    Public Enum UnboundColumnType
        Bound = 0
        [Integer] = 1
        [Decimal] = 2
        [DateTime] = 3
        [String] = 4
        [Boolean] = 5
        [Object] = 6
    End Enum
End Namespace

Namespace DevExpress.Data.Mask
    Public Class MaskManager
    End Class
    ' Numeric masks ("n2", "d", "f0" ...): the text is a number in the current culture.
    Public Class NumericMaskManager
        Inherits MaskManager
    End Class
    ' Regular-expression masks.
    Public Class RegularMaskManager
        Inherits MaskManager
    End Class
End Namespace
