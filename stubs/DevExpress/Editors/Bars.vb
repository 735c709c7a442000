' Stands for DevExpress (XtraBars, .Docking, .Docking2010, .Navigation): bar manager with toolbars, bar items and shortcuts, popup menus, accordion menu.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum
    <Flags()>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
    End Enum
    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum
    Public Enum BarItemCaptionAlignment
        [Default] = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum
    <Flags()>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum
    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
    End Enum
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum
    Public Enum BarAutoPopupMode
        [Default] = 0
        All = 1
        OnlyMenu = 2
        None = 3
    End Enum

    Public Class BarShortcut
        Inherits KeyShortcut
        Public Sub New(key As Keys)
            MyBase.New(key)
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        ''' <summary>
        ''' Link is the LinkPersistInfo that the clicked entry was built from. It is Nothing when
        ''' the click came from a shortcut or from a PerformClick call made without one, whereas
        ''' DevExpress passes a BarItemLink here.
        ''' </summary>
        Public ReadOnly Property Link As LinkPersistInfo
        Public Sub New(item As BarItem, link As LinkPersistInfo)
            Me.Item = item : Me.Link = link
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Inherits ImageOptionsBase
    End Class

    ' A command shown on toolbars and menus; its look follows Caption, Enabled, Visibility and images at run time.
    <ToolboxItem(False)>
    Public Class BarItem
        Inherits Component
        Private _caption As String = "", _enabled As Boolean = True, _visibility As BarItemVisibility
        Friend ReadOnly Views As New List(Of ToolStripItem)
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Hint As String = ""
        ''' <summary>
        ''' This stub never shows SuperTip. ApplyTo builds each entry's plain tooltip from Hint (or
        ''' Caption when Hint is empty) plus the shortcut text, while DevExpress displays the super
        ''' tooltip.
        ''' </summary>
        Public Property SuperTip As SuperToolTip
        Public Property Manager As BarManager
        Public Property Alignment As BarItemLinkAlignment
        Public Property CaptionAlignment As BarItemCaptionAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property ItemShortcut As BarShortcut
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public Event ItemClick As ItemClickEventHandler
        Public Sub New()
            AddHandler ImageOptions.Changed, Sub() UpdateViews()
        End Sub
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : UpdateViews()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : UpdateViews()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : UpdateViews()
            End Set
        End Property
        Public ReadOnly Property IsVisible As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property
        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property
        ' Raises ItemClick (here and on the manager), as a click on a link or the shortcut does.
        Public Sub PerformClick(Optional link As LinkPersistInfo = Nothing)
            If Not _enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            OnItemClick(e)
        End Sub
        Protected Overridable Sub OnItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
        End Sub
        ' Brings the toolbar and menu entries of this item up to date.
        Friend Overridable Sub UpdateViews()
            For Each v In Views.ToArray()
                ApplyTo(v, TryCast(v.Tag, LinkPersistInfo))
            Next
        End Sub
        Friend Overridable Sub ApplyTo(v As ToolStripItem, link As LinkPersistInfo)
            Dim style = If(link IsNot Nothing AndAlso (link.UserDefine And BarLinkUserDefines.PaintStyle) <> 0, link.UserPaintStyle, PaintStyle)
            Dim inMenu = TypeOf v Is ToolStripMenuItem
            v.Text = If(link IsNot Nothing AndAlso (link.UserDefine And BarLinkUserDefines.Caption) <> 0 AndAlso link.UserCaption <> "", link.UserCaption, _caption)
            v.Image = ImageOptions.Image
            v.Enabled = _enabled
            v.Visible = IsVisible AndAlso (link Is Nothing OrElse link.Visible)
            v.ToolTipText = If(Hint <> "", Hint, _caption) & If(ItemShortcut IsNot Nothing AndAlso ItemShortcut.IsExist, " (" & ItemShortcut.ToString() & ")", "")
            v.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            If Not inMenu Then
                If v.Image Is Nothing Then
                    v.DisplayStyle = ToolStripItemDisplayStyle.Text
                ElseIf style = BarItemPaintStyle.CaptionGlyph OrElse (style = BarItemPaintStyle.Caption) Then
                    v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Else
                    v.DisplayStyle = ToolStripItemDisplayStyle.Image
                End If
                v.TextImageRelation = If(CaptionAlignment = BarItemCaptionAlignment.Left, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText)
            ElseIf ItemShortcut IsNot Nothing AndAlso ItemShortcut.IsExist Then
                DirectCast(v, ToolStripMenuItem).ShortcutKeyDisplayString = ItemShortcut.ToString()
            End If
        End Sub
        ' A new toolbar (or menu) entry for this item.
        Friend Overridable Function CreateView(link As LinkPersistInfo, inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripButton)
            v.Tag = link
            AddHandler v.Click, Sub() PerformClick(link)
            Return v
        End Function
        Friend Function MakeView(link As LinkPersistInfo, inMenu As Boolean) As ToolStripItem
            Dim v = CreateView(link, inMenu)
            Views.Add(v)
            AddHandler v.Disposed, Sub() Views.Remove(v)
            ApplyTo(v, link)
            Return v
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        ''' <summary>
        ''' ButtonStyle, Down and DropDownControl are only stored here. The button never toggles,
        ''' never draws pressed and never opens DropDownControl, whereas DevExpress does these for
        ''' its check and drop-down button styles.
        ''' </summary>
        Public Property ButtonStyle As Integer
        Public Property Down As Boolean
        Public Property DropDownControl As PopupMenu
    End Class

    ' A button drawn large: image above its caption.
    Public Class BarLargeButtonItem
        Inherits BarButtonItem
        Friend Overrides Sub ApplyTo(v As ToolStripItem, link As LinkPersistInfo)
            MyBase.ApplyTo(v, link)
            If TypeOf v Is ToolStripMenuItem Then Return
            If ImageOptions.LargeImage IsNot Nothing Then v.Image = ImageOptions.LargeImage : v.ImageScaling = ToolStripItemImageScaling.None
            If v.Image IsNot Nothing Then v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText : v.TextImageRelation = TextImageRelation.ImageAboveText
        End Sub
    End Class

    ' A text shown on a bar (a status text).
    Public Class BarStaticItem
        Inherits BarItem
        ''' <summary>
        ''' AutoSize and Width are stored but never read, so on a bar the ToolStripLabel sizes
        ''' itself to its text, while DevExpress sizes the static item by them.
        ''' </summary>
        Public Property AutoSize As Integer
        Public Property Width As Integer
        Friend Overrides Function CreateView(link As LinkPersistInfo, inMenu As Boolean) As ToolStripItem
            If inMenu Then Return MyBase.CreateView(link, True)
            Return New ToolStripLabel With {.Tag = link}
        End Function
    End Class

    ' A drop-down menu of items.
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Sub New()
            AddHandler LinksPersistInfo.CollectionChanged, Sub() RebuildViews()
        End Sub
        Public Function AddItem(item As BarItem) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item)
            LinksPersistInfo.Add(l)
            Return l
        End Function
        Public ReadOnly Property ItemLinks As LinksInfo
            Get
                Return LinksPersistInfo
            End Get
        End Property
        Friend Overrides Function CreateView(link As LinkPersistInfo, inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem, ToolStripDropDownItem), New ToolStripDropDownButton)
            v.Tag = link
            AddHandler v.DropDownOpening, Sub() PerformClick(link)
            FillDropDown(v)
            Return v
        End Function
        Private Sub FillDropDown(v As ToolStripDropDownItem)
            For Each i In v.DropDownItems.Cast(Of ToolStripItem).ToArray()
                i.Dispose()
            Next
            v.DropDownItems.Clear()
            LinksInfo.AddViews(LinksPersistInfo, v.DropDownItems, True)
        End Sub
        Private Sub RebuildViews()
            For Each v In Views.OfType(Of ToolStripDropDownItem)()
                FillDropDown(v)
            Next
        End Sub
    End Class

    ' The skins to pick from (names only: there is no theming engine); a pick applies the skin app-wide.
    Public Class SkinBarSubItem
        Inherits BarSubItem
        Public Sub New()
            ' This stub offers four fixed skin names, whereas DevExpress fills a SkinBarSubItem
            ' from the skins registered in the application.
            For Each ad In {"Basic", "The Bezier", "Office 2019 Colorful", "WXI"}
                Dim i As New BarButtonItem With {.Caption = ad}
                AddHandler i.ItemClick, Sub() DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(ad)
                AddItem(i)
            Next
        End Sub
    End Class
    Public Class SkinDropDownButtonItem
        Inherits BarButtonItem
    End Class
    Public Class SkinPaletteDropDownButtonItem
        Inherits BarButtonItem
    End Class

    ' An editor (made by the repository item in Edit) hosted on a bar.
    Public Class BarEditItem
        Inherits BarItem
        Private _value As Object, _edit As RepositoryItem, _width As Integer = 100
        Public Event EditValueChanged As EventHandler
        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
                For Each v In Views.OfType(Of ToolStripControlHost)()
                    v.Control.Dispose()
                Next
                If Manager IsNot Nothing Then Manager.RebuildBars()
            End Set
        End Property
        Public Property EditWidth As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : UpdateViews()
            End Set
        End Property
        ''' <summary>
        ''' EditHeight is not applied. ApplyTo keeps the hosted editor's own height, raised to at
        ''' least 20 pixels, while DevExpress sizes the editor by EditHeight.
        ''' </summary>
        Public Property EditHeight As Integer
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(value, _value) Then Return
                _value = value
                For Each v In Views.OfType(Of ToolStripControlHost)()
                    Dim ed = TryCast(v.Control, BaseEdit)
                    If ed IsNot Nothing AndAlso Not Object.Equals(ed.EditValue, value) Then ed.EditValue = value
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Friend Overrides Function CreateView(link As LinkPersistInfo, inMenu As Boolean) As ToolStripItem
            If _edit Is Nothing Then Return MyBase.CreateView(link, inMenu)
            Dim ed = _edit.CreateEditor()
            ed.InplaceEditor = False
            ed.EditValue = _value
            AddHandler ed.EditValueChanged, Sub() EditValue = ed.EditValue
            Return New ToolStripControlHost(ed) With {.Tag = link, .AutoSize = False}
        End Function
        Friend Overrides Sub ApplyTo(v As ToolStripItem, link As LinkPersistInfo)
            If Not TypeOf v Is ToolStripControlHost Then MyBase.ApplyTo(v, link) : Return
            v.Enabled = Enabled : v.Visible = IsVisible
            v.Size = New Size(_width, Math.Max(v.Height, 20))
            v.ToolTipText = Caption
        End Sub
    End Class

    ' A link of an item on a bar or menu (designer form).
    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property UserDefine As BarLinkUserDefines
        Public Property UserCaption As String = ""
        Public Property UserPaintStyle As BarItemPaintStyle
        Public Property Visible As Boolean = True
        Public Property UserWidth As Integer
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.UserDefine = userDefine : UserPaintStyle = paintStyle
        End Sub
        ''' <summary>
        ''' The mostRecentlyUsed and image arguments are dropped, and UserWidth is kept but never
        ''' applied to an entry, while DevExpress applies these values to the link it creates.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean,
                       width As Integer, image As Object, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.UserDefine = userDefine : UserCaption = If(caption, "") : Me.BeginGroup = beginGroup : Me.Visible = visible
            UserWidth = width : UserPaintStyle = paintStyle
        End Sub
    End Class

    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Items.Add(l)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
            MyBase.InsertItem(index, item) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        ' Adds an entry per link (a separator before links that begin a group).
        Friend Shared Sub AddViews(links As IEnumerable(Of LinkPersistInfo), target As ToolStripItemCollection, inMenu As Boolean)
            For Each l In links
                If l.Item Is Nothing Then Continue For
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(l.Item.MakeView(l, inMenu))
            Next
        End Sub
    End Class

    Public Class BarOptions
        ''' <summary>
        ''' This stub reads none of these options: every toolbar strip is made with Stretch on and
        ''' its grip hidden, whereas DevExpress applies each option to the bar.
        ''' </summary>
        Public Property UseWholeRow As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableCustomization As Boolean
        Public Property MultiLine As Boolean
        Public Property Hidden As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property AutoPopupMode As BarAutoPopupMode
        Public Property AllowRename As Boolean = True
        Public Property RotateWhenVertical As Boolean = True
    End Class

    ' A toolbar: shown as a ToolStrip in the manager's dock control for its DockStyle.
    Public Class Bar
        Private _visible As Boolean = True
        Friend Strip As ToolStrip
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        ''' <summary>
        ''' DockCol, DockRow, FloatLocation, CanDockStyle and HideWhenMerging are stored but never
        ''' read in this stub, so a bar's place in its dock follows only the order in which
        ''' RebuildBars adds it. DevExpress positions and docks bars by these values.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property FloatLocation As Point
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public Property HideWhenMerging As DefaultBoolean
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property OptionsBar As New BarOptions
        Public Sub New()
            AddHandler LinksPersistInfo.CollectionChanged, Sub() Rebuild()
        End Sub
        Public Sub New(manager As BarManager)
            Me.New()
            Me.Manager = manager
            manager.Bars.Add(Me)
        End Sub
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Strip IsNot Nothing Then Strip.Visible = value
                If Manager IsNot Nothing Then Manager.FitDockControls()
            End Set
        End Property
        Public ReadOnly Property ItemLinks As LinksInfo
            Get
                Return LinksPersistInfo
            End Get
        End Property
        Public Function AddItem(item As BarItem) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item)
            LinksPersistInfo.Add(l)
            Return l
        End Function
        Public Sub AddItems(items As BarItem())
            For Each i In items
                AddItem(i)
            Next
        End Sub
        Friend Sub Rebuild()
            If Strip Is Nothing Then Return
            For Each i In Strip.Items.Cast(Of ToolStripItem).ToArray()
                i.Dispose()
            Next
            Strip.Items.Clear()
            LinksInfo.AddViews(LinksPersistInfo, Strip.Items, False)
            If Manager IsNot Nothing Then Manager.FitDockControls()
        End Sub
    End Class

    Public Class Bars
        Inherits System.Collections.ObjectModel.Collection(Of Bar)
        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
        Public Overloads ReadOnly Property Item(name As String) As Bar
            Get
                Return Me.FirstOrDefault(Function(b) b.BarName = name)
            End Get
        End Property
    End Class
    Public Class BarItems
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property
    End Class
    Public Class BarDockControls
        Inherits System.Collections.ObjectModel.Collection(Of BarDockControl)
    End Class

    ' The area of a form where bars dock (one per side); sized to the toolbars it holds.
    <ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
        Public Sub New()
            TabStop = False
        End Sub
        Friend Overridable ReadOnly Property BarDockStyle As BarDockStyle
            Get
                Select Case Dock
                    Case DockStyle.Top : Return XtraBars.BarDockStyle.Top
                    Case DockStyle.Bottom : Return XtraBars.BarDockStyle.Bottom
                    Case DockStyle.Left : Return XtraBars.BarDockStyle.Left
                    Case DockStyle.Right : Return XtraBars.BarDockStyle.Right
                End Select
                Return XtraBars.BarDockStyle.None
            End Get
        End Property
        Friend Sub FitToBars()
            Dim strips = Controls.OfType(Of ToolStrip)().Where(Function(s) TypeOf s.Tag Is Bar AndAlso DirectCast(s.Tag, Bar).Visible).ToList()
            Dim vertical = Dock = DockStyle.Left OrElse Dock = DockStyle.Right
            Dim ext = strips.Sum(Function(s) If(vertical, s.PreferredSize.Width, s.PreferredSize.Height))
            If vertical Then Width = ext Else If Dock <> DockStyle.Fill Then Height = ext
        End Sub
    End Class
    ' A dock area placed anywhere on the form, for bars whose StandaloneBarDockControl is it.
    Public Class StandaloneBarDockControl
        Inherits BarDockControl
        Public Property AutoSize2 As Boolean
        Friend Overrides ReadOnly Property BarDockStyle As BarDockStyle
            Get
                Return XtraBars.BarDockStyle.Standalone
            End Get
        End Property
    End Class

    ' Owns the bars and items of a form: docks the toolbars, runs item shortcuts while the form has focus, attaches popup menus.
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private _form As Control, _init As Integer
        Private ReadOnly _popups As New Dictionary(Of Control, PopupMenu)
        Public ReadOnly Property Bars As New Bars
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property DockManager As Object
        ''' <summary>
        ''' The customization flags are not read. This stub has no customization window and no
        ''' toolbars popup menu, both of which DevExpress provides when the flags are on.
        ''' </summary>
        Public Property AllowCustomization As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property ShowFullMenus As Boolean
        ''' <summary>
        ''' Images and LargeImages are not used by this stub. Item pictures come only from
        ''' ImageOptions (or Glyph), not from indexes into these collections as in DevExpress.
        ''' </summary>
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property Controller As Object
        Public Event ItemClick As ItemClickEventHandler
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                Dim xf = TryCast(_form, XtraForm)
                If xf IsNot Nothing Then xf.ShortcutHandlers.Remove(AddressOf ProcessShortcut)
                _form = value
                xf = TryCast(value, XtraForm)
                If xf IsNot Nothing Then
                    xf.ShortcutHandlers.Add(AddressOf ProcessShortcut)
                ElseIf TypeOf value Is Form Then
                    DirectCast(value, Form).KeyPreview = True
                    AddHandler value.KeyDown, Sub(s, e)
                                                  If ProcessShortcut(e.KeyData) Then e.Handled = True : e.SuppressKeyPress = True
                                              End Sub
                End If
                If value IsNot Nothing Then AddHandler value.HandleCreated, Sub() If Not _built Then RebuildBars()
                If _init = 0 Then RebuildBars()
            End Set
        End Property
        Private _built As Boolean
        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
        ' Clicks the enabled, visible item whose shortcut is the key; True when one was found.
        Public Function ProcessShortcut(keyData As Keys) As Boolean
            If keyData = Keys.None Then Return False
            For Each it In Items.ToArray()
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = keyData AndAlso it.Enabled AndAlso it.IsVisible Then
                    it.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 Then RebuildBars()
        End Sub
        Public Sub BeginUpdate()
            _init += 1
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        ' (Re)creates a ToolStrip per bar inside the matching dock control.
        Friend Sub RebuildBars()
            If _init > 0 Then Return
            _built = True
            For Each it In Items
                it.Manager = Me
            Next
            For Each b In Bars
                b.Manager = Me
                For Each l In b.LinksPersistInfo
                    If l.Item IsNot Nothing Then l.Item.Manager = Me
                Next
                Dim host As BarDockControl = Nothing
                If b.DockStyle = BarDockStyle.Standalone Then
                    host = b.StandaloneBarDockControl
                Else
                    host = DockControls.FirstOrDefault(Function(d) d.BarDockStyle = b.DockStyle)
                End If
                If b.Strip Is Nothing Then
                    b.Strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = If(b.DockStyle = BarDockStyle.Left, DockStyle.Left, If(b.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)),
                                                  .Stretch = True, .CanOverflow = True, .TabStop = False, .ImageScalingSize = New Size(16, 16), .RenderMode = ToolStripRenderMode.System, .Tag = b}
                    If b Is StatusBar Then b.Strip.BackColor = SystemColors.Control
                    If _form IsNot Nothing Then b.Strip.Font = _form.Font
                End If
                b.Strip.Visible = b.Visible
                If host IsNot Nothing AndAlso b.Strip.Parent IsNot host Then host.Controls.Add(b.Strip) : b.Strip.BringToFront()
                b.Rebuild()
            Next
            FitDockControls()
        End Sub
        Friend Sub FitDockControls()
            For Each d In DockControls
                d.FitToBars()
            Next
            For Each b In Bars
                If b.StandaloneBarDockControl IsNot Nothing Then b.StandaloneBarDockControl.FitToBars()
            Next
        End Sub
        ' Shows the popup menu when the control is right-clicked.
        Public Sub SetPopupContextMenu(control As Control, menu As PopupMenu)
            If control Is Nothing Then Return
            If _popups.ContainsKey(control) Then
                _popups(control) = menu
                Return
            End If
            _popups(control) = menu
            Dim handler As MouseEventHandler = Sub(s, e)
                                                   Dim m As PopupMenu = Nothing
                                                   If e.Button = MouseButtons.Right AndAlso _popups.TryGetValue(control, m) AndAlso m IsNot Nothing Then
                                                       m.ShowPopup(control.PointToScreen(New Point(e.X + If(s Is control, 0, DirectCast(s, Control).Left), e.Y + If(s Is control, 0, DirectCast(s, Control).Top))))
                                                   End If
                                               End Sub
            AddHandler control.MouseUp, handler
            For Each c As Control In control.Controls
                AddHandler c.MouseUp, handler
            Next
        End Sub
        Public Function GetPopupContextMenu(control As Control) As PopupMenu
            Dim m As PopupMenu = Nothing
            Return If(_popups.TryGetValue(control, m), m, Nothing)
        End Function
    End Class

    ' A context menu of bar items; BeforePopup can cancel it.
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Private _menu As ContextMenuStrip
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public Property MenuCaption As String = ""
        ''' <summary>
        ''' MenuCaption and ShowCaption are not used. The menu shown is a plain ContextMenuStrip
        ''' with no caption bar, whereas DevExpress draws the caption at its top when ShowCaption is
        ''' on.
        ''' </summary>
        Public Property ShowCaption As Boolean
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Event BeforePopup As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub New(manager As BarManager)
            Me.Manager = manager
        End Sub
        Public ReadOnly Property ItemLinks As LinksInfo
            Get
                Return LinksPersistInfo
            End Get
        End Property
        Public Function AddItem(item As BarItem) As LinkPersistInfo
            Dim l As New LinkPersistInfo(item)
            LinksPersistInfo.Add(l)
            Return l
        End Function
        Public ReadOnly Property Visible As Boolean
            Get
                Return _menu IsNot Nothing AndAlso _menu.Visible
            End Get
        End Property
        Public Sub ShowPopup(screenPoint As Point)
            Dim ce As New CancelEventArgs
            RaiseEvent BeforePopup(Me, ce)
            If ce.Cancel Then Return
            HidePopup()
            _menu = New ContextMenuStrip
            LinksInfo.AddViews(LinksPersistInfo, _menu.Items, True)
            AddHandler _menu.Closed, Sub() RaiseEvent CloseUp(Me, EventArgs.Empty)
            _menu.Show(screenPoint)
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub
        Public Sub ShowPopup(manager As BarManager, screenPoint As Point)
            Me.Manager = manager : ShowPopup(screenPoint)
        End Sub
        Public Sub HidePopup()
            If _menu IsNot Nothing Then
                Dim m = _menu
                _menu = Nothing
                m.Close()
                For Each i In m.Items.Cast(Of ToolStripItem).ToArray()
                    i.Dispose()
                Next
            End If
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking
    ' Dock panels manager; this project docks no panels.
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>
        ''' Form and MenuManager are only stored, and BeginInit and EndInit do nothing here, so no
        ''' dock panels are created or laid out. DevExpress's DockManager hosts docked and floating
        ''' panels on the form.
        ''' </summary>
        Public Property Form As Control
        Public Property MenuManager As Object
        Public ReadOnly Property TopZIndexControls As New List(Of String)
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

Namespace DevExpress.XtraBars.Docking2010.Views
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayoutMode As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    ''' <summary>
    ''' This stub does not turn MDI child forms into tabs, whereas DevExpress's TabbedView shows
    ''' each document as a tab page.
    ''' </summary>
    Public Class TabbedView
        Inherits BaseView
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class
End Namespace
Namespace DevExpress.XtraBars.Docking2010
    ' Shows the view's background (image and colour) on its MDI parent form.
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize
        Private _init As Integer
        Public Property MdiParent As Form
        Public Property View As Views.BaseView
        Public Property MenuManager As Object
        Public ReadOnly Property ViewCollection As New List(Of Views.BaseView)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        ''' <summary>
        ''' The view's colour and image are applied only here, once the outermost EndInit runs with
        ''' MdiParent and View set. Later changes to the view's appearance are not picked up,
        ''' whereas DevExpress follows them.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init > 0 OrElse MdiParent Is Nothing OrElse View Is Nothing Then Return
            Dim target As Control = MdiParent
            If MdiParent.IsMdiContainer Then target = If(MdiParent.Controls.OfType(Of MdiClient)().FirstOrDefault(), CType(MdiParent, Control))
            ' the documents' area lies behind the form's own controls, as on .NET: Mono stacks its window above some of them,
            ' so once the form shows they are raised again in their order, the last first
            If TypeOf target Is MdiClient Then
                AddHandler MdiParent.Shown, Sub()
                                                For Each c In MdiParent.Controls.Cast(Of Control).Where(Function(x) x IsNot target).Reverse().ToList()
                                                    c.BringToFront()
                                                Next
                                            End Sub
            End If
            If View.Appearance.Options.UseBackColor Then target.BackColor = View.Appearance.BackColor
            If View.BackgroundImage IsNot Nothing Then
                target.BackgroundImage = View.BackgroundImage
                target.BackgroundImageLayout = If(View.BackgroundImageLayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch, ImageLayout.Stretch,
                    If(View.BackgroundImageLayoutMode = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside, ImageLayout.Zoom, ImageLayout.Center))
            End If
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Navigation
    Public Enum ElementStyle
        Group = 0
        Item = 1
    End Enum

    Public Class ElementClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Element As AccordionControlElement
        Public Property Handled As Boolean
        Public Sub New(element As AccordionControlElement)
            Me.Element = element
        End Sub
    End Class
    Public Delegate Sub ElementClickEventHandler(sender As Object, e As ElementClickEventArgs)

    Public Class AccordionControlElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of AccordionControlElement)
        Friend Owner As AccordionControlElement, Control As AccordionControl
        Public Sub AddRange(elements As AccordionControlElement())
            For Each e In elements
                Add(e)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As AccordionControlElement)
            item.OwnerElement = Owner
            MyBase.InsertItem(index, item) : Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed()
        End Sub
        Friend Sub Changed()
            Dim c = If(Control, Owner?.AccordionControl)
            If c IsNot Nothing Then c.RefreshTree()
        End Sub
    End Class

    ' A group or item of the accordion menu; Click fires when the user picks it.
    Public Class AccordionControlElement
        Private _text As String = "", _visible As Boolean = True, _expanded As Boolean
        Public ReadOnly Property Elements As New AccordionControlElementCollection
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Hint As String = ""
        Public Property Style As ElementStyle = ElementStyle.Group
        Public ReadOnly Property ImageOptions As New ImageOptionsBase
        Public Event Click As EventHandler
        Friend OwnerElement As AccordionControlElement
        Friend OwnerControl As AccordionControl
        Public Sub New()
            Elements.Owner = Me
        End Sub
        Public Sub New(style As ElementStyle)
            Me.New() : Me.Style = style
        End Sub
        Public ReadOnly Property AccordionControl As AccordionControl
            Get
                Return If(OwnerControl, OwnerElement?.AccordionControl)
            End Get
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "") : Elements.Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Elements.Changed()
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value : Elements.Changed()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property
        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ' A navigation menu of groups and items shown as a tree; picking an item raises its Click and ElementClick.
    Public Class AccordionControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _tree As TreeView
        Private _init As Integer, _pending As Boolean
        Public ReadOnly Property Elements As New AccordionControlElementCollection
        ''' <summary>
        ''' This stub never reads AllowItemSelection or ExpandElementMode. The tree always keeps its
        ''' selection visible and lets any number of groups stay open, unlike DevExpress, where
        ''' these properties control highlighting and how many groups stay expanded.
        ''' </summary>
        Public Property AllowItemSelection As Boolean
        Public Property ExpandElementMode As Integer
        Public Property SelectedElement As AccordionControlElement
        Public Event ElementClick As ElementClickEventHandler
        Public Sub New()
            ' The menu is drawn as a WinForms TreeView, with bold groups and 16-pixel icons,
            ' rather than with DevExpress's accordion look.
            _tree = New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .FullRowSelect = True, .ShowLines = False, .ItemHeight = 24, .BorderStyle = Windows.Forms.BorderStyle.None}
            Controls.Add(_tree)
            Elements.Control = Me
            AddHandler _tree.NodeMouseClick, Sub(s, e)
                                                 If e.Button <> MouseButtons.Left Then Return
                                                 Dim el = TryCast(e.Node.Tag, AccordionControlElement)
                                                 If el IsNot Nothing AndAlso el.Style = ElementStyle.Group AndAlso e.X >= e.Node.Bounds.Left Then e.Node.Toggle()
                                                 PerformClick(el)
                                             End Sub
            AddHandler _tree.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter AndAlso _tree.SelectedNode IsNot Nothing Then PerformClick(TryCast(_tree.SelectedNode.Tag, AccordionControlElement)) : e.Handled = True
                                      End Sub
        End Sub
        ' Raises ElementClick and the element's Click (items); a group folds open or shut.
        Public Sub PerformClick(el As AccordionControlElement)
            If el Is Nothing Then Return
            Dim e As New ElementClickEventArgs(el)
            RaiseEvent ElementClick(Me, e)
            If e.Handled Then Return
            SelectedElement = el
            el.RaiseClick()
        End Sub
        ' Rebuilds the tree once the current changes are done (later on the UI thread).
        Friend Sub RefreshTree()
            If _init > 0 OrElse Not IsHandleCreated Then _pending = True : Return
            If _pending Then Return
            _pending = True
            BeginInvoke(New MethodInvoker(AddressOf RefreshTreeNow))
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _pending AndAlso _init = 0 Then RefreshTreeNow()
        End Sub
        Private Sub RefreshTreeNow()
            _pending = False
            _tree.BeginUpdate()
            _tree.Nodes.Clear()
            Dim imgs As New ImageList With {.ImageSize = New Size(16, 16), .ColorDepth = ColorDepth.Depth32Bit}
            AddNodes(Elements, _tree.Nodes, imgs)
            _tree.ImageList = If(imgs.Images.Count > 0, imgs, Nothing)
            _tree.EndUpdate()
        End Sub
        Private Sub AddNodes(els As AccordionControlElementCollection, nodes As TreeNodeCollection, imgs As ImageList)
            For Each el In els
                el.OwnerControl = If(els Is Elements, Me, Nothing)
                If Not el.Visible Then Continue For
                Dim n As New TreeNode(el.Text) With {.Tag = el, .Name = el.Name, .ToolTipText = el.Hint}
                If el.Style = ElementStyle.Group Then n.NodeFont = New Font(Font, FontStyle.Bold)
                If el.Image IsNot Nothing Then
                    imgs.Images.Add(el.Image)
                    n.ImageIndex = imgs.Images.Count - 1 : n.SelectedImageIndex = n.ImageIndex
                End If
                nodes.Add(n)
                AddNodes(el.Elements, n.Nodes, imgs)
                If el.Expanded Then n.Expand()
            Next
        End Sub
        Public Sub ExpandAll()
            _tree.ExpandAll()
        End Sub
        Public Sub CollapseAll()
            _tree.CollapseAll()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 AndAlso IsHandleCreated Then RefreshTreeNow()
        End Sub
    End Class
End Namespace
