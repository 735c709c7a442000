' Stands for DevExpress (XtraGrid.Columns): grid columns, their options and their footer summaries.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGrid
    ' A footer summary of a column: Count, Sum, Min, Max or Average of FieldName, shown with DisplayFormat ("{0}", "{0:n2}").
    Public Class GridSummaryItem
        Private _field As String = ""
        Friend Column As Columns.GridColumn
        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property DisplayFormat As String = ""
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : _field = If(fieldName, "") : Me.DisplayFormat = If(displayFormat, "")
        End Sub
        Public Property FieldName As String
            Get
                If _field = "" AndAlso Column IsNot Nothing Then Return Column.FieldName
                Return _field
            End Get
            Set(value As String)
                _field = If(value, "") : If Column IsNot Nothing Then Column.Invalidate()
            End Set
        End Property
        ' The value over the rows of a view, and its text.
        Public Function Calculate(view As Views.Base.ColumnView) As Object
            ' Custom summaries give Nothing in this stub, whereas DevExpress computes them through
            ' the view's CustomSummaryCalculate event.
            If SummaryType = DevExpress.Data.SummaryItemType.None OrElse SummaryType = DevExpress.Data.SummaryItemType.Custom Then Return Nothing
            Dim n = view.DataRowCount
            If SummaryType = DevExpress.Data.SummaryItemType.Count Then Return n
            ' Only cell values that convert to Decimal are collected, so Min and Max over dates or
            ' text give Nothing in this stub, while DevExpress takes Min and Max of such
            ' comparable values too.
            Dim vals As New List(Of Decimal)
            For i = 0 To n - 1
                Dim d As Decimal
                If RepositoryItemTextEdit.TryToDecimal(view.GetRowCellValue(i, FieldName), d) Then vals.Add(d)
            Next
            If vals.Count = 0 Then Return If(SummaryType = DevExpress.Data.SummaryItemType.Sum, 0D, Nothing)
            Select Case SummaryType
                Case DevExpress.Data.SummaryItemType.Sum : Return vals.Sum()
                Case DevExpress.Data.SummaryItemType.Min : Return vals.Min()
                Case DevExpress.Data.SummaryItemType.Max : Return vals.Max()
                Case Else : Return vals.Average()
            End Select
        End Function
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            Dim f = If(DisplayFormat, "")
            If f = "" Then f = "{0}"
            If Not f.Contains("{") Then f = "{0:" & f & "}"
            Try
                Return String.Format(f, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Enum AutoFilterCondition
        [Default] = 0
        [Like] = 1
        Equals = 2
        Contains = 3
        BeginsWith = 4
        EndsWith = 5
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowShowHide As Boolean = True
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class
    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition = AutoFilterCondition.Default
    End Class
    Public Class GridColumnImageOptions
        Inherits ImageOptionsBase
    End Class

    ' The summaries shown in a column's footer cell.
    Public Class GridColumnSummaryItemCollection
        Inherits ObjectModel.Collection(Of GridSummaryItem)
        Private ReadOnly _col As GridColumn
        Friend Sub New(col As GridColumn)
            _col = col
        End Sub
        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            item.Column = _col : MyBase.InsertItem(index, item) : _col.Invalidate()
        End Sub
    End Class

    ' A column of a grid view: the field it shows, its caption, place, width, editor and format.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class GridColumn
        Inherits Component
        Private _field As String = "", _caption As String = "", _visible As Boolean, _visibleIndex As Integer = -1, _width As Integer = 75
        Private _edit As RepositoryItem, _sort As DevExpress.Data.ColumnSortOrder
        Friend View As Views.Base.ColumnView
        Friend AutoFilterText As String = ""
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property MinWidth As Integer = 20
        Public Property UnboundType As DevExpress.Data.UnboundColumnType = DevExpress.Data.UnboundColumnType.Bound
        Public Property ShowUnboundExpressionMenu As Boolean
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub
        Public Property FieldName As String
            Get
                Return _field
            End Get
            Set(value As String)
                _field = If(value, "") : Invalidate()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Invalidate()
            End Set
        End Property
        ' The caption shown: Caption, or the field name when it is empty.
        Public Function GetCaption() As String
            Return If(_caption <> "", _caption, _field)
        End Function
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If View IsNot Nothing Then
                    View.SetColumnVisible(Me, value)
                Else
                    _visibleIndex = If(value, 10000, -1)
                End If
            End Set
        End Property
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                If View IsNot Nothing AndAlso Not View.IsInitializing Then
                    View.SetColumnVisibleIndex(Me, value)
                Else
                    _visibleIndex = value : _visible = value >= 0
                End If
            End Set
        End Property
        Friend Sub SortInfoClear()
            _sort = DevExpress.Data.ColumnSortOrder.None
        End Sub
        Friend Sub SetVisibleIndexCore(value As Integer)
            _visibleIndex = value : _visible = value >= 0
        End Sub
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = Math.Max(value, 1) : Invalidate()
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : Invalidate()
            End Set
        End Property
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                Return _sort
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                _sort = value
                If View IsNot Nothing Then View.SetSortColumn(Me)
            End Set
        End Property
        ' The first footer summary (created on first use, as DX keeps one per column).
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Dim s = Summary.OfType(Of GridColumnSummaryItem).FirstOrDefault()
                If s Is Nothing Then
                    s = New GridColumnSummaryItem()
                    Summary.Add(s)
                End If
                Return s
            End Get
        End Property
        ' The item that edits and draws this column's cells: ColumnEdit, or a default for the field's type.
        Friend ReadOnly Property RealColumnEdit As RepositoryItem
            Get
                If _edit IsNot Nothing Then Return _edit
                If View IsNot Nothing Then Return View.GetDefaultEdit(Me)
                Return Nothing
            End Get
        End Property
        Friend Sub Invalidate()
            If View IsNot Nothing Then View.Invalidate()
        End Sub
        Public Overrides Function ToString() As String
            Return GetCaption
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As Views.Base.ColumnView
        Friend Sub New(view As Views.Base.ColumnView)
            _view = view
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        ' A column by field name (then by Name); Nothing when there is none.
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Dim c = Me.FirstOrDefault(Function(x) String.Equals(x.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            Return If(c, ColumnByName(fieldName))
        End Function
        Public Function ColumnByName(name As String) As GridColumn
            Return Me.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view : MyBase.InsertItem(index, item) : _view.OnColumnsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing : MyBase.RemoveItem(index) : _view.OnColumnsChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems() : _view.OnColumnsChanged()
        End Sub
    End Class
End Namespace
