' Stands for DevExpress (Spreadsheet, XtraSpreadsheet): a workbook read from .xlsx/.xls/.csv whose cells code can read, and a control that shows its first sheet.
Imports NPOI.SS.UserModel

Namespace DevExpress.Spreadsheet
    ''' <summary>A cell's value: empty, text, number, date or boolean.</summary>
    Public Class CellValue
        Public Shared ReadOnly Empty As New CellValue(Nothing)
        Private ReadOnly v As Object
        Friend Sub New(value As Object)
            v = value
        End Sub
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return v Is Nothing
            End Get
        End Property
        Public ReadOnly Property IsText As Boolean
            Get
                Return TypeOf v Is String
            End Get
        End Property
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf v Is Double
            End Get
        End Property
        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return TypeOf v Is Date
            End Get
        End Property
        Public ReadOnly Property IsBoolean As Boolean
            Get
                Return TypeOf v Is Boolean
            End Get
        End Property
        Public ReadOnly Property TextValue As String
            Get
                Return TryCast(v, String)
            End Get
        End Property
        Public ReadOnly Property NumericValue As Double
            Get
                Return If(TypeOf v Is Double, CDbl(v), If(TypeOf v Is Date, CDate(v).ToOADate(), 0))
            End Get
        End Property
        Public ReadOnly Property DateTimeValue As Date
            Get
                Return If(TypeOf v Is Date, CDate(v), If(TypeOf v Is Double, Date.FromOADate(CDbl(v)), Date.MinValue))
            End Get
        End Property
        Public ReadOnly Property BooleanValue As Boolean
            Get
                Return TypeOf v Is Boolean AndAlso CBool(v)
            End Get
        End Property
        ''' <summary>The value as an Object: Nothing, String, Double, Date or Boolean.</summary>
        Public ReadOnly Property ObjectValue As Object
            Get
                Return v
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return If(v Is Nothing, "", Convert.ToString(v))
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property Value As CellValue
        ''' <summary>The text as the sheet shows it (number formats applied).</summary>
        Public ReadOnly Property DisplayText As String
        Friend Sub New(row As Integer, col As Integer, value As CellValue, text As String)
            RowIndex = row : ColumnIndex = col : Me.Value = value : DisplayText = text
        End Sub
    End Class

    ''' <summary>A block of cells; GetUsedRange gives the block from the first to the last used row and column (A1 alone on an empty sheet).</summary>
    Public Class CellRange
        Public ReadOnly Property TopRowIndex As Integer
        Public ReadOnly Property LeftColumnIndex As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Friend Sub New(top As Integer, left As Integer, rows As Integer, cols As Integer)
            TopRowIndex = top : LeftColumnIndex = left : RowCount = rows : ColumnCount = cols
        End Sub
        Public ReadOnly Property BottomRowIndex As Integer
            Get
                Return TopRowIndex + RowCount - 1
            End Get
        End Property
        Public ReadOnly Property RightColumnIndex As Integer
            Get
                Return LeftColumnIndex + ColumnCount - 1
            End Get
        End Property
    End Class

    Public Class CellCollection
        Private ReadOnly sheet As Worksheet
        Friend Sub New(s As Worksheet)
            sheet = s
        End Sub
        Default Public ReadOnly Property Item(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return sheet(rowIndex, columnIndex)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        Public ReadOnly Property Index As Integer
        Friend ReadOnly Data As New Dictionary(Of Long, Cell)
        Friend Rows, Cols As Integer, Top As Integer = Integer.MaxValue, Left As Integer = Integer.MaxValue
        Friend Sub New(name As String, index As Integer)
            Me.Name = name : Me.Index = index
        End Sub
        Friend Sub SetCell(r As Integer, c As Integer, value As Object, text As String)
            If value Is Nothing AndAlso String.IsNullOrEmpty(text) Then Return
            Data(CLng(r) << 16 Or c) = New Cell(r, c, If(value Is Nothing, CellValue.Empty, New CellValue(value)), If(text, ""))
            Rows = Math.Max(Rows, r + 1) : Cols = Math.Max(Cols, c + 1) : Top = Math.Min(Top, r) : Left = Math.Min(Left, c)
        End Sub
        ''' <summary>The cell at a zero-based row and column; an empty cell outside the data.</summary>
        Default Public ReadOnly Property Item(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Dim c As Cell = Nothing
                If Data.TryGetValue(CLng(rowIndex) << 16 Or columnIndex, c) Then Return c
                Return New Cell(rowIndex, columnIndex, CellValue.Empty, "")
            End Get
        End Property
        Public ReadOnly Property Cells As New CellCollection(Me)
        Public Function GetUsedRange() As CellRange
            If Rows = 0 Then Return New CellRange(0, 0, 1, 1)
            Return New CellRange(Top, Left, Rows - Top, Cols - Left)
        End Function
    End Class

    Public Class WorksheetCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of Worksheet)
        Friend Sub New(list As IList(Of Worksheet))
            MyBase.New(list)
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As Worksheet
            Get
                Return Me.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Interface IWorkbook
        ReadOnly Property Worksheets As WorksheetCollection
        ReadOnly Property ActiveWorksheet As Worksheet
        Sub LoadDocument(fileName As String)
    End Interface

    ''' <summary>Reads .xlsx and .xls (first of all through NPOI) and .csv/.txt files.</summary>
    Friend Class Workbook
        Implements IWorkbook
        ''' <summary>
        ''' Workbook is Friend in this stub, so outside code reaches it only through
        ''' SpreadsheetControl.Document. In DevExpress, Workbook is a public class that code creates
        ''' with New.
        ''' </summary>
        Private sheets As New WorksheetCollection(New List(Of Worksheet) From {New Worksheet("Sheet1", 0)})
        Public ReadOnly Property Worksheets As WorksheetCollection Implements IWorkbook.Worksheets
            Get
                Return sheets
            End Get
        End Property
        Public ReadOnly Property ActiveWorksheet As Worksheet Implements IWorkbook.ActiveWorksheet
            Get
                ' This always gives the first sheet, and the sheet marked active in the loaded
                ' file is ignored. In DevExpress, the active worksheet follows the document.
                Return sheets(0)
            End Get
        End Property

        Public Sub LoadDocument(fileName As String) Implements IWorkbook.LoadDocument
            fileName = DevExpress.XtraPrinting.Native.Files.LocalPath(fileName)
            Dim list As New List(Of Worksheet)
            Dim ext = System.IO.Path.GetExtension(fileName).ToLowerInvariant()
            If ext = ".csv" OrElse ext = ".txt" Then
                list.Add(ReadDelimited(fileName, If(ext = ".txt", vbTab, Nothing)))
            Else
                Using fs As New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                    Using wb = WorkbookFactory.Create(fs)
                        Dim fmt As New DataFormatter(Globalization.CultureInfo.CurrentCulture)
                        Dim ev = wb.GetCreationHelper().CreateFormulaEvaluator()
                        For i = 0 To wb.NumberOfSheets - 1
                            Dim src = wb.GetSheetAt(i)
                            Dim ws As New Worksheet(src.SheetName, i)
                            For Each row As IRow In src
                                For Each c In row.Cells
                                    Dim text As String
                                    Try
                                        text = fmt.FormatCellValue(c, ev)
                                    Catch ex As Exception
                                        text = c.ToString()
                                    End Try
                                    ws.SetCell(c.RowIndex, c.ColumnIndex, ValueOf(c, If(c.CellType = CellType.Formula, c.CachedFormulaResultType, c.CellType)), text)
                                Next
                            Next
                            list.Add(ws)
                        Next
                    End Using
                End Using
            End If
            If list.Count = 0 Then list.Add(New Worksheet("Sheet1", 0))
            sheets = New WorksheetCollection(list)
        End Sub

        Private Shared Function ValueOf(c As ICell, t As CellType) As Object
            Select Case t
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
                    Return c.NumericCellValue
                Case CellType.String : Return c.StringCellValue
                Case CellType.Boolean : Return c.BooleanCellValue
                ' Error cells come back as their error text, so IsText is true for them.
                ' DevExpress instead gives such cells an error value, with IsError set.
                Case CellType.Error : Return FormulaError.ForInt(c.ErrorCellValue).String
                Case Else : Return Nothing
            End Select
        End Function

        ''' <summary>A delimited text file; sep Nothing picks ";" or "," from the first line. Quoted fields may hold separators and line breaks.</summary>
        Private Shared Function ReadDelimited(fileName As String, sep As String) As Worksheet
            Dim text = System.IO.File.ReadAllText(fileName)
            If sep Is Nothing Then
                Dim first = text.Split({vbLf}, 2, StringSplitOptions.None)(0)
                sep = If(first.Count(Function(ch) ch = ";"c) > first.Count(Function(ch) ch = ","c), ";", ",")
            End If
            Dim ws As New Worksheet(System.IO.Path.GetFileNameWithoutExtension(fileName), 0)
            Dim r = 0, c = 0, i = 0, field As New System.Text.StringBuilder, quoted = False
            Dim put = Sub()
                          Dim s = field.ToString()
                          Dim d As Double
                          ws.SetCell(r, c, If(s = "", Nothing, If(Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d), CObj(d), s)), s)
                          field.Clear()
                      End Sub
            While i < text.Length
                Dim ch = text(i)
                If quoted Then
                    If ch = """"c Then
                        If i + 1 < text.Length AndAlso text(i + 1) = """"c Then field.Append(ch) : i += 1 Else quoted = False
                    Else
                        field.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    quoted = True
                ElseIf ch = sep(0) Then
                    put() : c += 1
                ElseIf ch = vbLf(0) Then
                    put() : r += 1 : c = 0
                ElseIf ch <> vbCr(0) Then
                    field.Append(ch)
                End If
                i += 1
            End While
            If field.Length > 0 OrElse c > 0 Then put()
            Return ws
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraSpreadsheet
    ''' <summary>Shows a workbook's first sheet as a read-only grid (columns A, B, C ..., rows 1, 2, 3 ...);
    ''' the workbook is read through Document.</summary>
    Public Class SpreadsheetControl
        Inherits UserControl
        ''' <summary>
        ''' The grid is read-only and has no ribbon or formula bar. The DevExpress
        ''' SpreadsheetControl lets the user edit cells by default.
        ''' </summary>
        Private ReadOnly view As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .VirtualMode = True, .RowHeadersWidth = 56, .BackgroundColor = SystemColors.Window, .AllowUserToResizeRows = False}
        Private ReadOnly book As New DevExpress.Spreadsheet.Workbook

        Public Sub New()
            Controls.Add(view)
            AddHandler view.CellValueNeeded, Sub(s, e) e.Value = book.ActiveWorksheet(e.RowIndex, e.ColumnIndex).DisplayText
            AddHandler view.RowPostPaint, Sub(s, e) TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), view.Font, New Rectangle(e.RowBounds.Left, e.RowBounds.Top, view.RowHeadersWidth, e.RowBounds.Height), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
            ShowSheet()
        End Sub

        Public ReadOnly Property Document As DevExpress.Spreadsheet.IWorkbook
            Get
                Return book
            End Get
        End Property

        Public Sub LoadDocument(fileName As String)
            book.LoadDocument(fileName)
            ShowSheet()
        End Sub

        Private Sub ShowSheet()
            Dim ws = book.ActiveWorksheet
            view.Rows.Clear()
            view.Columns.Clear()
            ' Only the used columns are shown, with at least 26 (A to Z), and at least 100 rows.
            ' The DevExpress control shows the full sheet grid instead.
            Dim cols = Math.Max(ws.Cols, 26)
            For c = 0 To cols - 1
                view.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = ColumnName(c), .SortMode = DataGridViewColumnSortMode.NotSortable, .Width = 90})
            Next
            view.RowCount = Math.Max(ws.Rows, 100)
            For c = 0 To ws.Cols - 1
                Dim longest = Enumerable.Range(0, Math.Min(ws.Rows, 200)).Max(Function(r) ws(r, c).DisplayText.Length)
                ' Widths are guessed at about 7 pixels per character of the first 200 rows,
                ' clamped to 60..300. The column widths stored in the file are not used, whereas
                ' the DevExpress control shows them.
                view.Columns(c).Width = Math.Min(Math.Max(60, longest * 7 + 12), 300)
            Next
        End Sub

        Private Shared Function ColumnName(i As Integer) As String
            Dim s = ""
            i += 1
            While i > 0
                Dim m = (i - 1) Mod 26
                s = ChrW(65 + m) & s
                i = (i - 1) \ 26
            End While
            Return s
        End Function
    End Class
End Namespace
