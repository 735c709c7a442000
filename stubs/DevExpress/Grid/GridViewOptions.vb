' Stands for DevExpress (XtraGrid.Views.Grid): the grid view's option groups, appearances, enums and event arguments.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None = 0
        Top = 1
        Bottom = 2
    End Enum
    Public Enum GridMultiSelectMode
        RowSelect = 0
        CellSelect = 1
        CheckBoxRowSelect = 2
    End Enum
    Public Enum DrawFocusRectStyle
        None = 0
        CellFocus = 1
        RowFocus = 2
        RowFullFocus = 3
    End Enum

    ' Designer-set cosmetic options are plain properties; the ones the view acts on are read while drawing and on input.
    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property NewItemRowPosition As NewItemRowPosition = NewItemRowPosition.None
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property AllowCellMerge As Boolean
        Public Property AllowHtmlDrawGroups As Boolean = True
        Public Property AnimationType As Base.GridAnimationType
    End Class
    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AutoPopulateColumns As Boolean = True
    End Class
    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowMergedGrouping As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
        Public Property AutoFocusNewRow As Boolean
        Public Property AutoMoveRowFocus As Boolean = True
    End Class
    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property CheckBoxSelectorField As String = ""
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class
    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowGroupSortSummaryItems As Boolean = True
    End Class
    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer = 600
    End Class
    Public Class OptionsColumnLayout
        Public Property AddNewColumns As Boolean = True
    End Class
    Public Class OptionsLayoutGrid
        Public ReadOnly Property Columns As New OptionsColumnLayout
    End Class
    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
    End Class

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As ViewInfo.IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
        Public Sub New(g As Graphics, bounds As Rectangle, rowHandle As Integer, info As ViewInfo.IndicatorObjectInfoArgs, appearance As AppearanceObject)
            Graphics = g : Me.Bounds = bounds : Me.RowHandle = rowHandle : Me.Info = info : Me.Appearance = appearance
        End Sub
    End Class
    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)
    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property Handled As Boolean
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, column As GridColumn, cellValue As Object)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue
        End Sub
    End Class
    Public Delegate Sub RowCellClickEventHandler(sender As Object, e As RowCellClickEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    ''' <summary>
    ''' This enum is Friend in this stub, so only this assembly can see it, unlike DevExpress, where
    ''' GridHitTest is public and names many more hit areas than the nine given here.
    ''' </summary>
    Friend Enum GridHitTest
        None = 0
        Column = 1
        ColumnEdge = 2
        RowCell = 3
        RowIndicator = 4
        RowAutoFilter = 5
        Footer = 6
        EmptyRow = 7
        ColumnPanel = 8
    End Enum
    ' What is under a point of the grid.
    Friend Class GridHitInfo
        ''' <summary>
        ''' The containing GridHitInfo class is Friend in this stub, unlike DevExpress, where
        ''' GridHitInfo is public and user code gets it from GridView.CalcHitInfo to learn what lies
        ''' under a point.
        ''' </summary>
        Public Property HitTest As GridHitTest
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property HitPoint As Point
        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.RowIndicator
            End Get
        End Property
        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property
        Public ReadOnly Property InColumn As Boolean
            Get
                Return HitTest = GridHitTest.Column OrElse HitTest = GridHitTest.ColumnEdge
            End Get
        End Property
        Public ReadOnly Property InColumnPanel As Boolean
            Get
                Return InColumn OrElse HitTest = GridHitTest.ColumnPanel
            End Get
        End Property
        Public ReadOnly Property IsValid As Boolean
            Get
                Return HitTest <> GridHitTest.None
            End Get
        End Property
    End Class
    ' The row indicator cell being drawn: its text can be set by CustomDrawRowIndicator.
    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property Bounds As Rectangle
    End Class
End Namespace
