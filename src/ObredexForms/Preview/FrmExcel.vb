Imports System.Globalization
Imports System.IO
Imports System.Text
Imports NPOI.SS.UserModel

Namespace ObredexPreview
    ''' <summary>
    ''' Preview of a spreadsheet just exported (.xls, .xlsx or .csv): one tab for each sheet, the
    ''' cells shown as the sheet formats them, under column letters and beside row numbers.
    ''' </summary>
    Public Class FrmExcel

        Dim Msg As New ObredexCommon.Obredex.Editors.Messages

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Clears earlier tabs first, so a second call replaces the preview. A CSV gives one tab
        ''' named after the file; a workbook gives one tab for each sheet, in sheet order. Any error
        ''' is shown through Msg, and tabs already added stay.
        ''' </summary>
        Public Sub Open(ByVal path As String)
            Try
                ' Callers build Windows paths ("\"); on other systems the exporter wrote the file under "/".
                If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\"c, "/"c)
                XtraTabControl1.TabPages.Clear()
                Text = "Excel Önizleme - " & IO.Path.GetFileName(path)
                ' Lower-casing lets file.CSV take the CSV path too.
                If IO.Path.GetExtension(path).ToLowerInvariant = ".csv" Then
                    SayfaEkle(IO.Path.GetFileNameWithoutExtension(path), CsvOku(path))
                Else
                    ' FileShare.ReadWrite lets the file be read while another program still holds
                    ' it open for writing.
                    Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        Dim wb As IWorkbook = WorkbookFactory.Create(fs)
                        ' Numbers and dates are shown in the sheet's format, rendered with the
                        ' user's culture, rather than as raw values.
                        Dim fmt As New DataFormatter(CultureInfo.CurrentCulture)
                        ' With the evaluator, formula cells show their computed result instead of
                        ' the formula text.
                        Dim hesap As IFormulaEvaluator = wb.GetCreationHelper().CreateFormulaEvaluator()
                        For i As Integer = 0 To wb.NumberOfSheets - 1
                            Dim sh As ISheet = wb.GetSheetAt(i)
                            Dim satirlar As New List(Of String())
                            For r As Integer = 0 To sh.LastRowNum
                                Dim row As IRow = sh.GetRow(r)
                                ' A missing or empty row is kept as an empty array, so the grid's
                                ' # column stays in step with the sheet's row numbers.
                                If row Is Nothing OrElse row.LastCellNum <= 0 Then satirlar.Add(New String() {}) : Continue For
                                ' LastCellNum is one past the last cell index, and a VB array
                                ' declared with bound n holds n+1 items, so this gives exactly
                                ' LastCellNum cells.
                                Dim hucre(row.LastCellNum - 1) As String
                                For c As Integer = 0 To row.LastCellNum - 1
                                    Dim cell As ICell = row.GetCell(c)
                                    hucre(c) = If(cell Is Nothing, "", fmt.FormatCellValue(cell, hesap))
                                Next
                                satirlar.Add(hucre)
                            Next
                            SayfaEkle(sh.SheetName, satirlar)
                        Next
                    End Using
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Adds a tab with a grid of the rows; the columns are named A, B, C ... as in a sheet.</summary>
        Private Sub SayfaEkle(ad As String, satirlar As List(Of String()))
            Dim dt As New DataTable
            dt.Columns.Add("#", GetType(Integer))
            ' Max would throw on an empty list, so no rows gives no letter columns. Rows of 3 and
            ' 5 cells give the columns #, A to E.
            Dim genislik As Integer = If(satirlar.Count = 0, 0, satirlar.Max(Function(s) s.Length))
            For c As Integer = 0 To genislik - 1
                dt.Columns.Add(SutunAdi(c), GetType(String))
            Next
            For r As Integer = 0 To satirlar.Count - 1
                Dim dr As DataRow = dt.NewRow
                ' Column 0 holds the 1-based row number; cells past a short row's end stay DBNull.
                dr(0) = r + 1
                For c As Integer = 0 To satirlar(r).Length - 1
                    dr(c + 1) = satirlar(r)(c)
                Next
                dt.Rows.Add(dr)
            Next
            Dim sayfa As New DevExpress.XtraTab.XtraTabPage With {.Text = ad}
            Dim grid As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
            Dim view As New DevExpress.XtraGrid.Views.Grid.GridView
            grid.MainView = view
            grid.ViewCollection.Add(view)
            view.GridControl = grid
            view.OptionsBehavior.Editable = False
            view.OptionsView.ShowGroupPanel = False
            ' Without auto width, the 110-pixel columns keep their size and a wide sheet scrolls
            ' sideways instead of being squeezed.
            view.OptionsView.ColumnAutoWidth = False
            For Each dc As DataColumn In dt.Columns
                Dim col As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Width = If(dc.Ordinal = 0, 45, 110)}
                view.Columns.Add(col)
                col.Visible = True
                col.VisibleIndex = dc.Ordinal
            Next
            grid.DataSource = dt
            sayfa.Controls.Add(grid)
            XtraTabControl1.TabPages.Add(sayfa)
        End Sub

        Private Shared Function SutunAdi(c As Integer) As String
            Dim ad As String = ""
            ' Letters form base 26 without a zero digit. Index 0 becomes 1 and gives A; 25 gives
            ' Z; 26 becomes 27, giving m=0, so A and then c=1, which adds another A, making AA; 27
            ' gives AB.
            c += 1
            Do While c > 0
                Dim m As Integer = (c - 1) Mod 26
                ad = ChrW(65 + m) & ad
                c = (c - m) \ 26
            Loop
            Return ad
        End Function

        ''' <summary>
        ''' Reads a CSV file: the separator is the one of ; , and tab that the first line holds most
        ''' of; fields may be quoted, with "" standing for a quote and line breaks kept inside quotes.
        ''' </summary>
        Private Shared Function CsvOku(path As String) As List(Of String())
            ' The whole file is read as UTF-8 before parsing, so line breaks inside quotes can be
            ' followed.
            Dim metin As String = File.ReadAllText(path, Encoding.UTF8)
            Dim ilk As String = metin.Split(ControlChars.Lf)(0)
            Dim ayrac As Char = ";"c
            For Each a As Char In New Char() {","c, ControlChars.Tab}
                ' Each candidate must occur more often than the current winner, so ties keep
                ' semicolon. With a;b,c,d the comma count 2 beats 1, and comma is used.
                If ilk.Count(Function(x) x = a) > ilk.Count(Function(x) x = ayrac) Then ayrac = a
            Next
            Dim satirlar As New List(Of String())
            Dim alanlar As New List(Of String)
            Dim alan As New StringBuilder
            Dim tirnak As Boolean = False
            Dim i As Integer = 0
            Do While i < metin.Length
                Dim ch As Char = metin(i)
                If tirnak Then
                    ' Inside quotes, a doubled quote adds one literal quote; a single quote ends
                    ' the quoted part.
                    If ch = """"c AndAlso i + 1 < metin.Length AndAlso metin(i + 1) = """"c Then
                        alan.Append(""""c) : i += 1
                    ElseIf ch = """"c Then
                        tirnak = False
                    Else
                        alan.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    ' A quote opens a quoted part even in mid-field: ab"c;d" gives the single
                    ' field abc;d.
                    tirnak = True
                ElseIf ch = ayrac Then
                    alanlar.Add(alan.ToString) : alan.Clear()
                ElseIf ch = ControlChars.Lf OrElse ch = ControlChars.Cr Then
                    ' CR LF counts as one break; a lone CR or LF also ends the row.
                    If ch = ControlChars.Cr AndAlso i + 1 < metin.Length AndAlso metin(i + 1) = ControlChars.Lf Then i += 1
                    alanlar.Add(alan.ToString) : alan.Clear()
                    satirlar.Add(alanlar.ToArray) : alanlar.Clear()
                Else
                    alan.Append(ch)
                End If
                i += 1
            Loop
            ' Keeps a last line that has no line break; a file ending in a break adds no empty
            ' row, and an empty file gives no rows.
            If alan.Length > 0 OrElse alanlar.Count > 0 Then alanlar.Add(alan.ToString) : satirlar.Add(alanlar.ToArray)
            Return satirlar
        End Function
    End Class
End Namespace
