Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Enums

''' <summary>
''' Imports rows from an Excel sheet into the caller's grid. The chosen .xlsx is shown on the first
''' tab; its rows, laid out under the caller's columns, on the second; "Aktar" copies them into
''' the caller's grid. A first row whose cells name the grid's columns (field name or caption)
''' places each sheet column under its column, and is not imported; otherwise the sheet's columns
''' go, in order, to the grid's visible editable columns.
''' </summary>
Public Class FrmImports
    Dim Grid As GridView
    Dim Modul As Moduller
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages
    Dim Aktarilacak As New DataTable

    Public Sub New(ByVal _Grid As GridView, ByVal _Modul As Moduller)
        InitializeComponent()
        Grid = _Grid
        Modul = _Modul
        Text = "Dışarıdan Al - " & Modul.ToString
    End Sub

    Private Sub FrmImports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim openFD As New OpenFileDialog
            ' The filter lists only .xlsx files, so older .xls workbooks cannot be picked here.
            openFD.Filter = "Excel Dosyası |*.xlsx"
            ' Cancelling the dialog leaves the current spreadsheet untouched.
            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                SpreadsheetControl1.LoadDocument(openFD.FileName)
                Oku()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Lays the loaded sheet's rows out under the caller's columns, on the second tab.</summary>
    Sub Oku()
        Try
            Dim ws = SpreadsheetControl1.Document.Worksheets(0)
            Dim alan = ws.GetUsedRange()
            Dim Hucre = Function(r As Integer, c As Integer) ws.Cells(alan.TopRowIndex + r, alan.LeftColumnIndex + c).DisplayText.Trim
            Dim kolonlar As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In Grid.Columns
                If col.Visible AndAlso col.FieldName <> "" Then kolonlar.Add(col)
            Next
            kolonlar.Sort(Function(a, b) a.VisibleIndex.CompareTo(b.VisibleIndex))
            ' Sheet column -> grid field, first by the header row's names.
            Dim eslesme As New Dictionary(Of Integer, String)
            For c As Integer = 0 To alan.ColumnCount - 1
                Dim baslik As String = Hucre(0, c)
                Dim col = kolonlar.FirstOrDefault(Function(k) String.Equals(k.FieldName, baslik, StringComparison.CurrentCultureIgnoreCase) OrElse String.Equals(k.Caption.Trim, baslik, StringComparison.CurrentCultureIgnoreCase))
                If baslik <> "" AndAlso col IsNot Nothing AndAlso Not eslesme.ContainsValue(col.FieldName) Then eslesme(c) = col.FieldName
            Next
            Dim ilkSatir As Integer = If(eslesme.Count > 0, 1, 0)
            If eslesme.Count = 0 Then
                Dim duzenlenen = kolonlar.Where(Function(k) k.OptionsColumn.AllowEdit).ToList
                For c As Integer = 0 To Math.Min(alan.ColumnCount, duzenlenen.Count) - 1
                    eslesme(c) = duzenlenen(c).FieldName
                Next
            End If
            Aktarilacak = New DataTable
            For Each f In eslesme.Values
                Aktarilacak.Columns.Add(f, GetType(String))
            Next
            For r As Integer = ilkSatir To alan.RowCount - 1
                Dim dr As DataRow = Aktarilacak.NewRow
                Dim bos As Boolean = True
                For Each kv In eslesme
                    dr(kv.Value) = Hucre(r, kv.Key)
                    If dr(kv.Value).ToString <> "" Then bos = False
                Next
                If Not bos Then Aktarilacak.Rows.Add(dr)
            Next
            GridView1.Columns.Clear()
            For Each dc As DataColumn In Aktarilacak.Columns
                Dim hedef = kolonlar.First(Function(k) k.FieldName = dc.ColumnName)
                Dim col As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = dc.ColumnName, .Caption = hedef.Caption, .Width = 150}
                GridView1.Columns.Add(col)
                col.Visible = True
                col.VisibleIndex = dc.Ordinal
            Next
            GridControl1.DataSource = Aktarilacak
            XtraTabControl1.SelectedTabPage = XtraTabPage2
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the rows into the caller's grid as the caller's own paste does: each value is set on the focused row,
    ''' so the caller's cell handlers run for it (and fill what follows from it, such as a code's name). The grid's
    ''' blank rows (every imported field empty) are filled first, then new rows are added at the end.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If Aktarilacak.Rows.Count = 0 Then
                Msg.Mesaj("Aktarılacak Satır Yok ...", True)
                Exit Sub
            End If
            Dim sira As Integer = 0
            For Each dr As DataRow In Aktarilacak.Rows
                Do While sira < Grid.DataRowCount AndAlso Aktarilacak.Columns.Cast(Of DataColumn).Any(Function(dc) If(Grid.GetRowCellValue(sira, dc.ColumnName), "").ToString.Trim <> "")
                    sira += 1
                Loop
                If sira < Grid.DataRowCount Then
                    Grid.FocusedRowHandle = sira
                Else
                    Grid.AddNewRow()
                End If
                For Each dc As DataColumn In Aktarilacak.Columns
                    Grid.SetFocusedRowCellValue(dc.ColumnName, dr(dc))
                Next
                Grid.UpdateCurrentRow()
            Next
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
