' Stands for DevExpress (XtraGrid): GridControl, the control that shows its main view over a data source.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridEmbeddedNavigator
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Visible As Boolean
    End Class

    ' The grid control: paints its main view, passes mouse and keys to it, hosts the in-cell editor and
    ' raises KeyDown (grid focused) or EditorKeyDown (a cell editor focused) for each key press, never both.
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2
        Private _mainView As BaseView, _dataSource As Object, _dataMember As String = "", _init As Integer
        Friend ReadOnly VScroll As New VScrollBar With {.Visible = False}
        Friend ReadOnly HScroll As New HScrollBar With {.Visible = False}
        Private _settingScroll As Boolean
        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator
        Public Property MenuManager As Object
        ''' <summary>
        ''' This stub only stores the setting and always paints with the Graphics passed to OnPaint,
        ''' while DevExpress can switch the grid to DirectX rendering with it.
        ''' </summary>
        Public Property UseDirectXPaint As DefaultBoolean = DefaultBoolean.Default
        Public Property UseDisabledStatePainter As Boolean = True
        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            TabStop = True
            Size = New Size(400, 200)
            Controls.Add(VScroll)
            Controls.Add(HScroll)
            AddHandler VScroll.ValueChanged, Sub(s, e) If Not _settingScroll AndAlso View IsNot Nothing Then View.OnScroll(True, VScroll.Value)
            AddHandler HScroll.ValueChanged, Sub(s, e) If Not _settingScroll AndAlso View IsNot Nothing Then View.OnScroll(False, HScroll.Value)
        End Sub
        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property
        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView Is value Then Return
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.GridControl = Me
                    If _init = 0 Then value.OnDataSourceChanged()
                End If
                Invalidate()
            End Set
        End Property
        ' A DataTable, DataView, DataSet (with DataMember), list or sequence; anything else ("", Nothing) shows no rows.
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If _mainView Is Nothing Then MainView = New GridView(Me) Else If _init = 0 Then _mainView.OnDataSourceChanged()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                If _mainView IsNot Nothing AndAlso _init = 0 Then _mainView.OnDataSourceChanged()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 AndAlso _mainView IsNot Nothing AndAlso _dataSource IsNot Nothing Then _mainView.OnDataSourceChanged()
        End Sub
        Friend Sub RaiseEditorKeyDown(e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub
        Friend Sub SetScroll(sb As ScrollBar, min As Integer, max As Integer, large As Integer, value As Integer)
            _settingScroll = True
            Try
                sb.Minimum = min : sb.Maximum = Math.Max(max, min) : sb.LargeChange = Math.Max(large, 1) : sb.SmallChange = 1
                sb.Value = Math.Max(min, Math.Min(value, sb.Maximum))
            Finally
                _settingScroll = False
            End Try
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If View IsNot Nothing Then
                View.Paint(e.Graphics)
            Else
                e.Graphics.Clear(BackColor)
            End If
            MyBase.OnPaint(e)
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not ContainsFocus Then Focus()
            MyBase.OnMouseDown(e)
            If View IsNot Nothing Then View.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If View IsNot Nothing Then View.OnMouseMove(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If View IsNot Nothing Then View.OnMouseUp(e)
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If View IsNot Nothing Then View.OnMouseWheel(e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If _mainView IsNot Nothing Then _mainView.RaiseDoubleClick(e)
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Enter, Keys.Escape
                    Return True
                Case Keys.Tab
                    Return View IsNot Nothing AndAlso View.OptionsBehavior.Editable AndAlso (keyData And Keys.Control) = Keys.None
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function
        ' KeyDown handlers run first; the view navigates unless a handler set Handled or moved the focused row itself.
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim v = View
            Dim before = If(v Is Nothing, 0, v.FocusedRowHandle)
            MyBase.OnKeyDown(e)
            If v Is Nothing OrElse e.Handled OrElse v.IsEditing Then Return
            v.RaiseKeyDown(e)
            If e.Handled OrElse v.FocusedRowHandle <> before OrElse v.IsEditing Then Return
            If v.ProcessGridKey(e) Then e.Handled = True
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If View IsNot Nothing AndAlso Not e.Handled Then View.OnKeyPress(e)
        End Sub
        ' Enter, Escape and Tab pressed in a cell editor that does not take them itself.
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim v = View
            Dim code = keyData And Keys.KeyCode
            If v IsNot Nothing AndAlso v.IsEditing AndAlso v.ActiveEditor.ContainsFocus AndAlso (code = Keys.Enter OrElse code = Keys.Escape OrElse code = Keys.Tab) Then
                Dim e As New KeyEventArgs(keyData)
                RaiseEditorKeyDown(e)
                If Not e.Handled AndAlso v.IsEditing Then v.HandleEditorKey(keyData)
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Public Function GetPrintTable() As DataTable Implements DevExpress.XtraPrinting.IPrintable.GetPrintTable
            Return If(View Is Nothing, New DataTable(), View.GetPrintTable(False))
        End Function
        Public Sub ExportToXls(filePath As String, Optional options As Object = Nothing)
            View.ExportToXls(filePath, options)
        End Sub
        Public Sub ExportToXlsx(filePath As String, Optional options As Object = Nothing)
            View.ExportToXlsx(filePath, options)
        End Sub
        Public Sub ExportToCsv(filePath As String, Optional options As Object = Nothing)
            View.ExportToCsv(filePath, options)
        End Sub
        Public Sub ExportToText(filePath As String, Optional options As Object = Nothing)
            View.ExportToText(filePath, options)
        End Sub
        Public Sub ExportToPdf(filePath As String, Optional options As Object = Nothing)
            View.ExportToPdf(filePath, options)
        End Sub
        Public Sub ExportToRtf(filePath As String, Optional options As Object = Nothing)
            View.ExportToRtf(filePath, options)
        End Sub
        Public Sub ExportToDocx(filePath As String, Optional options As Object = Nothing)
            View.ExportToDocx(filePath, options)
        End Sub
        Public Sub ExportToHtml(filePath As String, Optional options As Object = Nothing)
            View.ExportToHtml(filePath, options)
        End Sub
    End Class
End Namespace
