Imports System.Runtime.CompilerServices
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views
    ''' <summary>The standard look and row operations of a grid view.</summary>
    Public Class Grid
        Private Shared ReadOnly Numarali As New ConditionalWeakTable(Of GridView, Object)
        Private ReadOnly View As GridView
        Private ReadOnly Manager As BarManager

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        Public Sub New(view As GridView, manager As BarManager)
            Me.View = view
            Me.Manager = manager
        End Sub

        ''' <summary>Shows 1-based row numbers in the row indicator, which gets the given width.</summary>
        Public Sub Indicator(Optional width As Integer = 40)
            View.OptionsView.ShowIndicator = True
            View.IndicatorWidth = width
            Dim o As Object = Nothing
            If Numarali.TryGetValue(View, o) Then Exit Sub
            Numarali.Add(View, Nothing)
            AddHandler View.CustomDrawRowIndicator, AddressOf SatirNo
        End Sub

        Private Shared Sub SatirNo(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End Sub

        ''' <summary>A read-only pick list; filtreSatiri shows the auto-filter row.</summary>
        Public Sub ListeAyar(width As Integer, filtreSatiri As Boolean)
            View.OptionsBehavior.Editable = False
            View.OptionsView.ShowGroupPanel = False
            View.OptionsView.ShowAutoFilterRow = filtreSatiri
            Indicator(width)
        End Sub

        ''' <summary>An editable data grid.</summary>
        Public Sub VeriListeAyar(Optional width As Integer = 50)
            View.OptionsBehavior.Editable = True
            View.OptionsView.ShowGroupPanel = False
            Indicator(width)
        End Sub

        ''' <summary>In-place entry: Enter moves to the next cell, a new row can be added at the bottom.</summary>
        Public Sub EditSettings()
            View.OptionsBehavior.Editable = True
            View.OptionsNavigation.EnterMoveNextColumn = True
            View.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
        End Sub

        ''' <summary>Moves the focused row one place up.</summary>
        Public Sub UpRow()
            Tasi(-1)
        End Sub

        ''' <summary>Moves the focused row one place down.</summary>
        Public Sub DownRow()
            Tasi(1)
        End Sub

        Private Sub Tasi(yon As Integer)
            Dim h As Integer = View.FocusedRowHandle
            If h < 0 OrElse h + yon < 0 OrElse h + yon >= View.DataRowCount Then Exit Sub
            Dim a As DataRow = View.GetDataRow(h), b As DataRow = View.GetDataRow(h + yon)
            If a Is Nothing OrElse b Is Nothing Then Exit Sub
            Dim x() As Object = a.ItemArray
            a.ItemArray = b.ItemArray
            b.ItemArray = x
            View.FocusedRowHandle = h + yon
        End Sub

        ''' <summary>Inserts an empty row above the focused one (at the end when no row is focused).</summary>
        Public Shared Sub ArayaSatir(view As GridView)
            Dim dt As DataTable = TryCast(view.DataSource, DataTable)
            If dt Is Nothing AndAlso TypeOf view.DataSource Is DataView Then dt = CType(view.DataSource, DataView).Table
            If dt Is Nothing Then Exit Sub
            Dim h As Integer = view.FocusedRowHandle
            Dim odak As DataRow = If(h >= 0, view.GetDataRow(h), Nothing)
            Dim i As Integer = If(odak Is Nothing, -1, dt.Rows.IndexOf(odak))
            If i < 0 Then i = dt.Rows.Count : h = view.DataRowCount
            dt.Rows.InsertAt(dt.NewRow(), i)
            view.FocusedRowHandle = h
        End Sub

        ''' <summary>Copies the selected (or focused) rows to the clipboard: visible columns
        ''' separated by tabs, rows by CR LF.</summary>
        Public Shared Sub CopyRow(view As GridView)
            Dim satirlar() As Integer = view.GetSelectedRows()
            If satirlar Is Nothing OrElse satirlar.Length = 0 Then satirlar = {view.FocusedRowHandle}
            Dim sb As New Text.StringBuilder
            For Each h In satirlar.Where(Function(x) x >= 0).OrderBy(Function(x) x)
                sb.Append(String.Join(vbTab, view.VisibleColumns.Select(Function(c) view.GetRowCellDisplayText(h, c)))).Append(vbCrLf)
            Next
            If sb.Length > 0 Then Clipboard.SetText(sb.ToString)
        End Sub
    End Class
End Namespace
