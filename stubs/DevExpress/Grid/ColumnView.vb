' Stands for DevExpress (XtraGrid.Views.Base): views over a grid's data source: rows by handle, cell values, focus, new rows, filters, sort, layout.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default] = 0
        ShowAlways = 1
        Never = 2
    End Enum
    Public Enum GridAnimationType
        [Default] = 0
        AnimateAllContent = 1
        AnimateFocusedItem = 2
        NeverAnimate = 3
    End Enum

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(prev As Integer, focused As Integer)
            PrevFocusedRowHandle = prev : FocusedRowHandle = focused
        End Sub
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)
    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)
    Public Class BaseContainerValidateEditorEventArgs
        Inherits CancelEventArgs
        Public Property Value As Object
        Public Property ErrorText As String = ""
        Public Property Valid As Boolean = True
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class
    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

    ' Collection of views (GridControl.ViewCollection).
    Public Class ViewCollection
        Inherits ObjectModel.Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            For Each v In views
                If Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private _grid As GridControl, _init As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property PaintStyleName As String = ""
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                _grid = value
                If value IsNot Nothing Then
                    If Not value.ViewCollection.Contains(Me) Then value.ViewCollection.Add(Me)
                    If value.MainView Is Nothing Then value.MainView = Me
                End If
            End Set
        End Property
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 Then OnEndInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub
        Public ReadOnly Property IsInitializing As Boolean
            Get
                Return _init > 0
            End Get
        End Property
        Public Sub Invalidate()
            If _grid IsNot Nothing Then _grid.Invalidate()
        End Sub
        Public Sub Focus()
            If _grid IsNot Nothing Then _grid.Focus()
        End Sub
        Friend Overridable Sub OnDataSourceChanged()
        End Sub
        Protected Friend Overridable Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Protected Friend Overridable Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub
    End Class

    ' The data side of a view: the rows of the data source as handles 0..DataRowCount-1 in shown (filtered, sorted)
    ' order, the new row (GridControl.NewItemRowHandle) while it is being added, cell values, focus and layout.
    Public MustInherit Class ColumnView
        Inherits BaseView
        Private _table As DataTable, _list As IList, _source As Object
        Private _all As New List(Of Object), _rows As New List(Of Object)
        Private _newRow As Object
        Private ReadOnly _unbound As New Dictionary(Of Object, Dictionary(Of String, Object))
        Private ReadOnly _defaultEdits As New Dictionary(Of Type, RepositoryItem)
        Private _sortColumn As GridColumn, _quiet As Integer
        Protected _focusedHandle As Integer = GridControl.InvalidRowHandle
        Protected _focusedColumn As GridColumn
        Public ReadOnly Property Columns As GridColumnCollection
        Public Property ActiveFilterEnabled As Boolean = True

        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event ShownEditor As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        '--- data source ---------------------------------------------------------------------------------------------
        Friend Overrides Sub OnDataSourceChanged()
            If _table IsNot Nothing Then
                RemoveHandler _table.RowChanged, AddressOf TableRowChanged
                RemoveHandler _table.RowDeleted, AddressOf TableRowChanged
                RemoveHandler _table.TableCleared, AddressOf TableCleared
            End If
            HideEditor()
            _table = Nothing : _list = Nothing : _newRow = Nothing : _unbound.Clear() : _selected.Clear()
            Dim ds = If(GridControl Is Nothing, Nothing, GridControl.DataSource)
            If TypeOf ds Is DataSet Then
                Dim set1 = DirectCast(ds, DataSet), m = GridControl.DataMember
                ds = If(m <> "" AndAlso set1.Tables.Contains(m), set1.Tables(m), If(set1.Tables.Count > 0, set1.Tables(0), Nothing))
            End If
            If TypeOf ds Is IListSource AndAlso Not TypeOf ds Is DataTable Then ds = DirectCast(ds, IListSource).GetList()
            If TypeOf ds Is DataView Then ds = DirectCast(ds, DataView).Table
            If TypeOf ds Is DataTable Then
                _table = DirectCast(ds, DataTable)
                AddHandler _table.RowChanged, AddressOf TableRowChanged
                AddHandler _table.RowDeleted, AddressOf TableRowChanged
                AddHandler _table.TableCleared, AddressOf TableCleared
            ElseIf TypeOf ds Is IList Then
                _list = DirectCast(ds, IList)
            ElseIf TypeOf ds Is IEnumerable AndAlso Not TypeOf ds Is String Then
                _list = DirectCast(ds, IEnumerable).Cast(Of Object)().ToList()
            End If
            _source = ds
            If Columns.Count = 0 AndAlso AutoPopulateColumns Then PopulateColumns()
            Dim prev = _focusedHandle
            Rebuild(False)
            _focusedHandle = If(_rows.Count > 0, 0, GridControl.InvalidRowHandle)
            If _focusedColumn Is Nothing OrElse Not _focusedColumn.Visible Then _focusedColumn = VisibleColumns.FirstOrDefault()
            OnLayoutReset()
            If prev <> _focusedHandle Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, _focusedHandle))
        End Sub
        Protected Overridable ReadOnly Property AutoPopulateColumns As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overridable Sub OnLayoutReset()
            Invalidate()
        End Sub
        Private Sub TableRowChanged(sender As Object, e As DataRowChangeEventArgs)
            If _quiet > 0 Then Return
            If e.Action = DataRowAction.Change OrElse e.Action = DataRowAction.Commit OrElse e.Action = DataRowAction.ChangeOriginal OrElse e.Action = DataRowAction.ChangeCurrentAndOriginal Then
                Invalidate()
            ElseIf e.Action = DataRowAction.Add AndAlso _sortColumn Is Nothing AndAlso Not Columns.Any(Function(c) c.AutoFilterText <> "") AndAlso
                    _table.Rows.Count > 0 AndAlso _table.Rows(_table.Rows.Count - 1) Is e.Row Then
                ' A row appended to the table (filling a bound table): appended here too, without a rebuild.
                _all.Add(e.Row) : _rows.Add(e.Row)
                If _focusedHandle = GridControl.InvalidRowHandle Then _focusedHandle = 0
                OnRowsChanged()
            Else
                Rebuild(False)
            End If
        End Sub
        Private Sub TableCleared(sender As Object, e As DataTableClearEventArgs)
            If _quiet = 0 Then Rebuild(False)
        End Sub
        Public ReadOnly Property DataSource As Object
            Get
                Return _source
            End Get
        End Property
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim names As IEnumerable(Of String)
            If _table IsNot Nothing Then
                names = _table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)
            ElseIf _list IsNot Nothing Then
                names = ListSourceHelper.GetFieldNames(_list)
            Else
                Return
            End If
            Dim i = 0
            For Each n In names
                Columns.Add(New GridColumn With {.FieldName = n, .Name = "col" & n, .Caption = n, .VisibleIndex = i})
                i += 1
            Next
        End Sub
        Public Function GetFieldType(field As String) As Type
            If _table IsNot Nothing AndAlso _table.Columns.Contains(field) Then Return _table.Columns(field).DataType
            If _list IsNot Nothing AndAlso _list.Count > 0 AndAlso _list(0) IsNot Nothing Then
                Dim pd = TypeDescriptor.GetProperties(_list(0)).Find(field, True)
                If pd IsNot Nothing Then Return pd.PropertyType
            End If
            Dim c = Columns.ColumnByFieldName(field)
            If c IsNot Nothing Then
                Select Case c.UnboundType
                    Case DevExpress.Data.UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case DevExpress.Data.UnboundColumnType.Integer : Return GetType(Integer)
                    Case DevExpress.Data.UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case DevExpress.Data.UnboundColumnType.DateTime : Return GetType(Date)
                    Case DevExpress.Data.UnboundColumnType.String : Return GetType(String)
                End Select
            End If
            Return GetType(Object)
        End Function
        Private Function IsSourceField(field As String) As Boolean
            If _table IsNot Nothing Then Return _table.Columns.Contains(field)
            If _list IsNot Nothing AndAlso _list.Count > 0 AndAlso _list(0) IsNot Nothing Then Return TypeDescriptor.GetProperties(_list(0)).Find(field, True) IsNot Nothing
            Return False
        End Function

        ' Rebuilds the shown rows from the source, applying filters and sort; keepRow keeps the focused row object focused.
        Friend Sub Rebuild(keepRow As Boolean)
            Dim focusedObj = If(keepRow, RowObject(_focusedHandle), Nothing)
            _all = New List(Of Object)
            If _table IsNot Nothing Then
                For Each r As DataRow In _table.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then _all.Add(r)
                Next
            ElseIf _list IsNot Nothing Then
                For Each o In _list
                    _all.Add(o)
                Next
            End If
            Dim q As IEnumerable(Of Object) = _all
            Dim filters = Columns.Where(Function(c) c.AutoFilterText <> "").ToList()
            If filters.Count > 0 Then q = q.Where(Function(r) RowMatches(r, filters))
            If _sortColumn IsNot Nothing AndAlso _sortColumn.SortOrder <> DevExpress.Data.ColumnSortOrder.None Then
                Dim col = _sortColumn, cmp As New ValueComparer
                q = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending,
                       q.OrderBy(Function(r) GetValue(r, col.FieldName), cmp),
                       q.OrderByDescending(Function(r) GetValue(r, col.FieldName), cmp))
            End If
            _rows = q.ToList()
            If focusedObj IsNot Nothing AndAlso _rows.Contains(focusedObj) Then
                _focusedHandle = _rows.IndexOf(focusedObj)
            ElseIf _focusedHandle >= _rows.Count Then
                _focusedHandle = If(_rows.Count > 0, _rows.Count - 1, GridControl.InvalidRowHandle)
            ElseIf _focusedHandle = GridControl.InvalidRowHandle AndAlso _rows.Count > 0 Then
                _focusedHandle = 0
            End If
            OnRowsChanged()
        End Sub
        Protected Overridable Sub OnRowsChanged()
            Invalidate()
        End Sub
        Private Class ValueComparer
            Implements IComparer(Of Object)
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xn = x Is Nothing OrElse IsDBNull(x), yn = y Is Nothing OrElse IsDBNull(y)
                If xn OrElse yn Then Return If(xn, If(yn, 0, -1), 1)
                If x.GetType Is y.GetType AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class
        Private Function RowMatches(r As Object, filters As List(Of GridColumn)) As Boolean
            Dim ci = Globalization.CultureInfo.CurrentCulture.CompareInfo
            For Each c In filters
                Dim t = FormatCell(GetValue(r, c.FieldName), c)
                Dim f = c.AutoFilterText
                Select Case c.OptionsFilter.AutoFilterCondition
                    Case AutoFilterCondition.Contains
                        If ci.IndexOf(t, f, Globalization.CompareOptions.IgnoreCase) < 0 Then Return False
                    Case AutoFilterCondition.Equals
                        If String.Compare(t, f, True) <> 0 Then Return False
                    Case AutoFilterCondition.EndsWith
                        If Not ci.IsSuffix(t, f, Globalization.CompareOptions.IgnoreCase) Then Return False
                    Case Else
                        If Not ci.IsPrefix(t, f, Globalization.CompareOptions.IgnoreCase) Then Return False
                End Select
            Next
            Return True
        End Function

        '--- rows and values ---------------------------------------------------------------------------------------------
        Protected Friend Function RowObject(handle As Integer) As Object
            If handle = GridControl.NewItemRowHandle Then Return _newRow
            If handle >= 0 AndAlso handle < _rows.Count Then Return _rows(handle)
            Return Nothing
        End Function
        Protected Friend ReadOnly Property IsNewRowPending As Boolean
            Get
                Return _newRow IsNot Nothing
            End Get
        End Property
        Friend Function GetValue(r As Object, field As String) As Object
            If r Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim dr = TryCast(r, DataRow)
            If dr IsNot Nothing Then
                If dr.RowState = DataRowState.Deleted Then Return Nothing
                If dr.Table.Columns.Contains(field) Then Return dr(field)
            ElseIf IsSourceField(field) Then
                Return ListSourceHelper.GetField(r, field)
            End If
            Dim d As Dictionary(Of String, Object) = Nothing, v As Object = Nothing
            If _unbound.TryGetValue(r, d) AndAlso d.TryGetValue(field, v) Then Return v
            Return If(Columns.ColumnByFieldName(field) IsNot Nothing AndAlso dr IsNot Nothing, DBNull.Value, Nothing)
        End Function
        Private Sub SetValue(r As Object, field As String, value As Object)
            Dim dr = TryCast(r, DataRow)
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(field) Then
                Dim v = ConvertValue(value, dr.Table.Columns(field).DataType)
                _quiet += 1
                Try
                    dr(field) = v
                Finally
                    _quiet -= 1
                End Try
                Return
            End If
            If dr Is Nothing AndAlso IsSourceField(field) Then
                Dim pd = TypeDescriptor.GetProperties(r).Find(field, True)
                If Not pd.IsReadOnly Then pd.SetValue(r, ConvertValue(value, pd.PropertyType, False))
                Return
            End If
            Dim d As Dictionary(Of String, Object) = Nothing
            If Not _unbound.TryGetValue(r, d) Then d = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) : _unbound(r) = d
            d(field) = ConvertValue(value, GetFieldType(field))
        End Sub
        ' A value of the field's type: empty is DBNull (Nothing for objects), texts are read in the current culture.
        Friend Shared Function ConvertValue(value As Object, t As Type, Optional asDbNull As Boolean = True) As Object
            Dim nt = Nullable.GetUnderlyingType(t)
            If nt IsNot Nothing Then t = nt
            If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso t IsNot GetType(String)) Then
                Return If(asDbNull, CObj(System.DBNull.Value), Nothing)
            End If
            If t Is GetType(Object) OrElse t.IsInstanceOfType(value) Then Return value
            If t Is GetType(String) Then Return Convert.ToString(value)
            If t Is GetType(Boolean) AndAlso TypeOf value Is String Then
                Dim s = CStr(value).Trim
                Return s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
            End If
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim
                If t Is GetType(Date) Then Return Date.Parse(s, Globalization.CultureInfo.CurrentCulture)
                If t Is GetType(Guid) Then Return New Guid(s)
                Return Convert.ChangeType(Decimal.Parse(s, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture), t, Globalization.CultureInfo.CurrentCulture)
            End If
            If t Is GetType(Byte()) AndAlso TypeOf value Is Image Then
                Using ms As New IO.MemoryStream
                    DirectCast(value, Image).Save(ms, Imaging.ImageFormat.Png)
                    Return ms.ToArray()
                End Using
            End If
            Return Convert.ChangeType(value, t, Globalization.CultureInfo.CurrentCulture)
        End Function

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property
        ' Data rows plus the new-item row when it is shown or being added.
        Public ReadOnly Property RowCount As Integer
            Get
                Return _rows.Count + If(HasNewItemRow, 1, 0)
            End Get
        End Property
        Protected Friend Overridable ReadOnly Property HasNewItemRow As Boolean
            Get
                Return _newRow IsNot Nothing
            End Get
        End Property
        Friend Function IsDataRow(handle As Integer) As Boolean
            Return handle >= 0 AndAlso handle < _rows.Count
        End Function
        ''' <summary>
        ''' This stub has no grouping, so it always gives False; in DevExpress, group rows have
        ''' negative handles and give True here.
        ''' </summary>
        Public Function IsGroupRow(handle As Integer) As Boolean
            Return False
        End Function
        Private Function GetRow(handle As Integer) As Object
            Dim r = RowObject(handle)
            Dim dr = TryCast(r, DataRow)
            If dr Is Nothing OrElse dr.RowState = DataRowState.Detached Then Return r
            For Each v As DataRowView In New DataView(dr.Table)
                If v.Row Is dr Then Return v
            Next
            Return r
        End Function
        Public Function GetFocusedRow() As Object
            Return GetRow(_focusedHandle)
        End Function
        Public Function GetDataRow(handle As Integer) As DataRow
            Return TryCast(RowObject(handle), DataRow)
        End Function
        Public Function GetDataSourceRowIndex(handle As Integer) As Integer
            Dim r = RowObject(handle)
            Return If(r Is Nothing OrElse r Is _newRow, -1, _all.IndexOf(r))
        End Function
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            If dataSourceIndex < 0 OrElse dataSourceIndex >= _all.Count Then Return GridControl.InvalidRowHandle
            Dim i = _rows.IndexOf(_all(dataSourceIndex))
            Return If(i < 0, GridControl.InvalidRowHandle, i)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return GetValue(RowObject(rowHandle), fieldName)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, GetRowCellValue(rowHandle, column.FieldName))
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focusedHandle, fieldName)
        End Function
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focusedHandle, column)
        End Function
        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, Columns.ColumnByFieldName(fieldName))
        End Function
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return FormatCell(GetRowCellValue(rowHandle, column.FieldName), column)
        End Function
        ' The text a cell shows: the column's DisplayFormat, else its editor's text (lookups show DisplayMember).
        Friend Function FormatCell(value As Object, col As GridColumn) As String
            Dim ri = col.ColumnEdit
            Dim hasFormat = col.DisplayFormat.FormatType <> FormatType.None OrElse col.DisplayFormat.FormatString <> ""
            If ri IsNot Nothing AndAlso Not (hasFormat AndAlso ri.GetType Is GetType(RepositoryItemTextEdit)) Then
                Try
                    Return ri.GetDisplayText(value)
                Catch ex As Exception
                End Try
            End If
            If value Is Nothing OrElse IsDBNull(value) OrElse TypeOf value Is Byte() OrElse TypeOf value Is Image Then Return ""
            If hasFormat Then Return col.DisplayFormat.GetDisplayText(value)
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToString("d"), d.ToString("g"))
            End If
            Return Convert.ToString(value)
        End Function
        Friend Function GetDefaultEdit(col As GridColumn) As RepositoryItem
            Dim t = GetFieldType(col.FieldName)
            Dim key = If(t Is GetType(Boolean) OrElse t Is GetType(Date) OrElse t Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(t), t, GetType(String))
            Dim ri As RepositoryItem = Nothing
            If Not _defaultEdits.TryGetValue(key, ri) Then
                If key Is GetType(Boolean) Then
                    ri = New RepositoryItemCheckEdit
                ElseIf key Is GetType(Date) Then
                    ri = New RepositoryItemDateEdit
                ElseIf key Is GetType(String) Then
                    ri = New RepositoryItemTextEdit
                Else
                    ri = New RepositoryItemPictureEdit
                End If
                _defaultEdits(key) = ri
            End If
            Return ri
        End Function

        ' Writes a value into a row (the new-item row starts a new row), updates an open editor on that cell
        ' and raises CellValueChanged.
        Protected Friend Sub SetCellCore(rowHandle As Integer, col As GridColumn, value As Object)
            If col Is Nothing OrElse String.IsNullOrEmpty(col.FieldName) Then Return
            If rowHandle = GridControl.NewItemRowHandle AndAlso _newRow Is Nothing Then BeginNewRow()
            Dim r = RowObject(rowHandle)
            If r Is Nothing Then Return
            SetValue(r, col.FieldName, value)
            Dim stored = GetValue(r, col.FieldName)
            OnCellValueSet(rowHandle, col, stored)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, col, stored))
            Invalidate()
        End Sub
        Protected Overridable Sub OnCellValueSet(rowHandle As Integer, col As GridColumn, value As Object)
        End Sub
        Protected Friend Sub RaiseCellValueChanging(rowHandle As Integer, col As GridColumn, value As Object)
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(rowHandle, col, value))
        End Sub
        Protected Friend Function RaiseValidatingEditor(e As BaseContainerValidateEditorEventArgs) As Boolean
            RaiseEvent ValidatingEditor(Me, e)
            Return e.Valid AndAlso Not e.Cancel
        End Function
        Protected Sub RaiseShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, Columns.ColumnByFieldName(fieldName), value)
        End Sub
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            SetCellCore(rowHandle, column, value)
        End Sub
        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(_focusedHandle, fieldName, value)
        End Sub
        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(_focusedHandle, column, value)
        End Sub

        '--- new rows and deletion -------------------------------------------------------------------------------------
        Private Sub BeginNewRow()
            If _table IsNot Nothing Then
                _newRow = _table.NewRow()
            ElseIf _list IsNot Nothing AndAlso Not _list.IsFixedSize AndAlso Not _list.IsReadOnly Then
                Dim t = _list.GetType.GetGenericArguments().FirstOrDefault()
                If t Is Nothing AndAlso _list.Count > 0 Then t = _list(0).GetType
                Try
                    _newRow = If(t Is Nothing, Nothing, Activator.CreateInstance(t))
                Catch ex As Exception
                    _newRow = Nothing
                End Try
            End If
            If _newRow IsNot Nothing Then RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(GridControl.NewItemRowHandle))
        End Sub
        ' Adds the row being added to the data source; returns its handle.
        Protected Friend Function EndNewRow() As Integer
            If _newRow Is Nothing Then Return GridControl.InvalidRowHandle
            Dim r = _newRow
            _newRow = Nothing
            _quiet += 1
            Try
                If _table IsNot Nothing Then _table.Rows.Add(DirectCast(r, DataRow)) Else _list.Add(r)
            Finally
                _quiet -= 1
            End Try
            Rebuild(False)
            Return _rows.IndexOf(r)
        End Function
        ' Appends a blank row and focuses it (it is added to the source when focus leaves it or on the next AddNewRow).
        Public Sub AddNewRow()
            If Not CloseEditor() Then Return
            EndNewRow()
            BeginNewRow()
            If _newRow Is Nothing Then Return
            SetFocusedRowCore(GridControl.NewItemRowHandle)
        End Sub
        Public Function UpdateCurrentRow() As Boolean
            If Not CloseEditor() Then Return False
            If _focusedHandle = GridControl.NewItemRowHandle AndAlso _newRow IsNot Nothing Then
                Dim h = EndNewRow()
                SetFocusedRowCore(h)
            End If
            Return True
        End Function
        Public Sub DeleteRow(rowHandle As Integer)
            If rowHandle = _editorRowHandle Then HideEditor()
            If rowHandle = GridControl.NewItemRowHandle Then
                If _newRow Is Nothing Then Return
                _newRow = Nothing
                Rebuild(False)
                If _focusedHandle = GridControl.NewItemRowHandle Then SetFocusedRowCore(If(_rows.Count > 0, _rows.Count - 1, GridControl.InvalidRowHandle))
                Return
            End If
            Dim r = RowObject(rowHandle)
            If r Is Nothing Then Return
            Dim prevObj = RowObject(_focusedHandle)
            _quiet += 1
            Try
                If TypeOf r Is DataRow Then DirectCast(r, DataRow).Delete() Else _list.Remove(r)
            Finally
                _quiet -= 1
            End Try
            _unbound.Remove(r)
            Rebuild(False)
            If RowObject(_focusedHandle) IsNot prevObj Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(_focusedHandle, _focusedHandle))
        End Sub
        Public Sub RefreshData()
            Rebuild(True)
        End Sub

        '--- focus --------------------------------------------------------------------------------------------------------
        Protected _editorRowHandle As Integer = GridControl.InvalidRowHandle
        ' Setting it posts an open editor, ends a row being added, and raises FocusedRowChanged.
        Public Property FocusedRowHandle As Integer
            Get
                Return _focusedHandle
            End Get
            Set(value As Integer)
                If Not CloseEditor() Then Return
                If _newRow IsNot Nothing AndAlso value <> GridControl.NewItemRowHandle Then EndNewRow()
                SetFocusedRowCore(value)
            End Set
        End Property
        Protected Sub SetFocusedRowCore(value As Integer)
            If value >= 0 Then
                value = If(_rows.Count = 0, GridControl.InvalidRowHandle, Math.Min(value, _rows.Count - 1))
            ElseIf value = GridControl.NewItemRowHandle AndAlso Not HasNewItemRow Then
                Return
            End If
            Dim prev = _focusedHandle
            _focusedHandle = value
            If prev <> value Then
                OnFocusedRowMoved()
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, value))
            End If
            MakeRowVisible(_focusedHandle)
            Invalidate()
        End Sub
        Protected Overridable Sub OnFocusedRowMoved()
        End Sub
        Public Overridable Sub MakeRowVisible(rowHandle As Integer)
        End Sub
        Public Property FocusedColumn As GridColumn
            Get
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                If value Is _focusedColumn Then Return
                If Not CloseEditor() Then Return
                _focusedColumn = value
                MakeColumnVisible(value)
                Invalidate()
            End Set
        End Property
        Public Overridable Sub MakeColumnVisible(column As GridColumn)
        End Sub
        Public Sub MoveLast()
            If _rows.Count > 0 Then FocusedRowHandle = _rows.Count - 1
        End Sub
        Public Sub MoveNext()
            If _focusedHandle = GridControl.NewItemRowHandle Then
                ' The row being added is ended; focus goes to the new-item row again when it is shown.
                If Not CloseEditor() OrElse _newRow Is Nothing Then Return
                FocusedRowHandle = _rows.Count
                If HasNewItemRow Then SetFocusedRowCore(GridControl.NewItemRowHandle)
            ElseIf _focusedHandle < 0 AndAlso _rows.Count > 0 Then
                FocusedRowHandle = 0
            ElseIf _focusedHandle >= 0 AndAlso _focusedHandle < _rows.Count - 1 Then
                FocusedRowHandle = _focusedHandle + 1
            ElseIf _focusedHandle = _rows.Count - 1 AndAlso HasNewItemRow Then
                FocusedRowHandle = GridControl.NewItemRowHandle
            Else
                CloseEditor()
            End If
        End Sub
        Public Sub MovePrev()
            If _focusedHandle = GridControl.NewItemRowHandle Then
                FocusedRowHandle = _rows.Count - 1
            ElseIf _focusedHandle > 0 Then
                FocusedRowHandle = _focusedHandle - 1
            ElseIf _focusedHandle < 0 AndAlso _rows.Count > 0 Then
                FocusedRowHandle = 0
            End If
        End Sub

        '--- editor (the UI view shows it) -------------------------------------------------------------------------------
        Public Overridable Function PostEditor() As Boolean
            Return True
        End Function
        Public Overridable Sub HideEditor()
        End Sub
        Public Overridable Sub ShowEditor()
        End Sub
        ' Posts the open editor's value and closes it; False when the value is not valid.
        Public Function CloseEditor() As Boolean
            If Not PostEditor() Then Return False
            HideEditor()
            Return True
        End Function
        Public Overridable ReadOnly Property IsEditing As Boolean
            Get
                Return False
            End Get
        End Property

        '--- columns ------------------------------------------------------------------------------------------------------
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible AndAlso c.VisibleIndex >= 0).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property
        Public Function GetVisibleColumn(index As Integer) As GridColumn
            Dim v = VisibleColumns
            Return If(index >= 0 AndAlso index < v.Count, v(index), Nothing)
        End Function
        Friend Sub OnColumnsChanged()
            If Not IsInitializing Then NormalizeVisibleIndexes(Nothing, -1)
            Invalidate()
        End Sub
        Protected Overrides Sub OnEndInit()
            NormalizeVisibleIndexes(Nothing, -1)
            Invalidate()
        End Sub
        ' Numbers the visible columns 0..n-1 in their order; moving puts one column at a position.
        Private Sub NormalizeVisibleIndexes(moving As GridColumn, position As Integer)
            Dim order = Columns.Where(Function(c) c.Visible AndAlso c.VisibleIndex >= 0 AndAlso c IsNot moving).OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
            If moving IsNot Nothing AndAlso position >= 0 Then order.Insert(Math.Min(position, order.Count), moving)
            For Each c In Columns
                If Not order.Contains(c) Then c.SetVisibleIndexCore(-1)
            Next
            For i = 0 To order.Count - 1
                order(i).SetVisibleIndexCore(i)
            Next
            If _focusedColumn IsNot Nothing AndAlso Not _focusedColumn.Visible Then _focusedColumn = order.FirstOrDefault()
            Invalidate()
        End Sub
        Friend Sub SetColumnVisible(col As GridColumn, visible As Boolean)
            If IsInitializing Then
                col.SetVisibleIndexCore(If(visible, If(col.VisibleIndex >= 0, col.VisibleIndex, 10000 + Columns.IndexOf(col)), -1))
                Return
            End If
            If col Is _editorColumn Then HideEditor()
            NormalizeVisibleIndexes(col, If(visible, Columns.Count, -1))
        End Sub
        Friend Sub SetColumnVisibleIndex(col As GridColumn, index As Integer)
            NormalizeVisibleIndexes(col, index)
        End Sub
        Protected _editorColumn As GridColumn
        ''' <summary>
        ''' Only one column sorts at a time in this stub: giving another column a sort order clears
        ''' the previous column's order. DevExpress can sort by several columns at once.
        ''' </summary>
        Friend Sub SetSortColumn(col As GridColumn)
            If col.SortOrder <> DevExpress.Data.ColumnSortOrder.None Then
                If _sortColumn IsNot Nothing AndAlso _sortColumn IsNot col Then _sortColumn.SortInfoClear()
                _sortColumn = col
            ElseIf _sortColumn Is col Then
                _sortColumn = Nothing
            End If
            If Not IsInitializing Then Rebuild(True)
        End Sub
        Friend Overridable Sub BestFitColumn(col As GridColumn)
        End Sub

        '--- filters ------------------------------------------------------------------------------------------------------
        Public Sub ClearColumnsFilter()
            For Each c In Columns
                c.AutoFilterText = ""
            Next
            Rebuild(True)
        End Sub
        ' There is no find panel, so there is no find text to clear; the rows are read again.
        Public Sub ClearFindFilter()
            Rebuild(True)
        End Sub
        Friend Sub SetAutoFilter(col As GridColumn, text As String)
            col.AutoFilterText = If(text, "")
            Rebuild(True)
        End Sub

        '--- selection (rows, or a Boolean field with CheckBoxSelectorField) ---------------------------------------------
        Private ReadOnly _selected As New HashSet(Of Object)
        Protected Overridable ReadOnly Property SelectorField As String
            Get
                Return ""
            End Get
        End Property
        Public Overridable ReadOnly Property IsMultiSelect As Boolean
            Get
                Return False
            End Get
        End Property
        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Dim r = RowObject(rowHandle)
            If r Is Nothing Then Return False
            If IsMultiSelect Then
                If SelectorField <> "" AndAlso IsSourceField(SelectorField) Then
                    Dim v = GetValue(r, SelectorField)
                    Return Not (v Is Nothing OrElse IsDBNull(v)) AndAlso CBool(v)
                End If
                Return _selected.Contains(r)
            End If
            Return rowHandle = _focusedHandle
        End Function
        Public Sub SelectRow(rowHandle As Integer)
            SetSelected(rowHandle, True)
        End Sub
        Protected Sub SetSelected(rowHandle As Integer, value As Boolean)
            Dim r = RowObject(rowHandle)
            If r Is Nothing OrElse Not IsMultiSelect Then Return
            If SelectorField <> "" AndAlso IsSourceField(SelectorField) Then
                SetValue(r, SelectorField, value)
            ElseIf value Then
                _selected.Add(r)
            Else
                _selected.Remove(r)
            End If
            Invalidate()
        End Sub
        Public Sub ClearSelection()
            If SelectorField <> "" AndAlso IsSourceField(SelectorField) Then
                For Each r In _rows
                    SetValue(r, SelectorField, False)
                Next
            End If
            _selected.Clear()
            Invalidate()
        End Sub
        Public Function GetSelectedRows() As Integer()
            If Not IsMultiSelect Then Return If(_focusedHandle >= 0, New Integer() {_focusedHandle}, New Integer() {})
            Return Enumerable.Range(0, _rows.Count).Where(Function(h) IsRowSelected(h)).ToArray()
        End Function
        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        '--- layout persistence: column order, width, visibility and sort ------------------------------------------------
        Public Sub SaveLayoutToXml(xmlFile As String, Optional options As Object = Nothing)
            Using fs As New IO.FileStream(xmlFile, IO.FileMode.Create)
                SaveLayoutToStream(fs, options)
            End Using
        End Sub
        Public Sub RestoreLayoutFromXml(xmlFile As String, Optional options As Object = Nothing)
            If Not IO.File.Exists(xmlFile) Then Return
            Using fs As New IO.FileStream(xmlFile, IO.FileMode.Open, IO.FileAccess.Read)
                RestoreLayoutFromStream(fs, options)
            End Using
        End Sub
        ''' <summary>
        ''' The options argument is ignored in this stub, and only the column entries are written.
        ''' In DevExpress, an OptionsLayoutBase argument chooses which parts of the layout are
        ''' stored.
        ''' </summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream, Optional options As Object = Nothing)
            Dim x As New XElement("XtraSerializer", New XAttribute("version", "1.0"), New XAttribute("application", "View"),
                Columns.Select(Function(c) New XElement("Column", New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                    New XAttribute("Visible", c.Visible), New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width),
                    New XAttribute("SortOrder", c.SortOrder.ToString))))
            x.Save(stream)
        End Sub
        Public Sub RestoreLayoutFromStream(stream As IO.Stream, Optional options As Object = Nothing)
            Dim x = XElement.Load(stream)
            Dim found As New List(Of GridColumn)
            For Each e In x.Elements("Column")
                Dim name = CStr(e.Attribute("Name")), field = CStr(e.Attribute("FieldName"))
                Dim c = If(name <> "", Columns.ColumnByName(name), Nothing)
                If c Is Nothing OrElse c.FieldName <> field Then c = Columns.FirstOrDefault(Function(k) k.FieldName = field AndAlso field <> "")
                If c Is Nothing Then Continue For
                found.Add(c)
                c.Width = CInt(e.Attribute("Width"))
                c.SetVisibleIndexCore(If(CBool(e.Attribute("Visible")), CInt(e.Attribute("VisibleIndex")), -1))
                Dim so As DevExpress.Data.ColumnSortOrder
                If [Enum].TryParse(CStr(e.Attribute("SortOrder")), so) AndAlso so <> c.SortOrder Then c.SortOrder = so
            Next
            NormalizeVisibleIndexes(Nothing, -1)
        End Sub
    End Class
End Namespace
