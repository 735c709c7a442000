' Exports a grid view, banded grid view, pivot grid, tree list or report to Excel, Word, PDF or
' CSV. It either saves to a folder the user picks or writes to the temp folder and shows the file
' in a preview form. Each of the four export buttons runs Kontrol, builds folder + "\" + name +
' extension and calls an overloaded routine with Obj. Because Obj is typed Object, the overload is
' chosen at run time by the control's actual type. Every routine cleans the name through
' ReplaceFileName, stores the bare name in TempFileName, and then lets RadioGroup1 decide between
' saving (with an offer to open the file) and previewing. Export errors are shown through
' Msg.Hata, while the close, browse and folder-open handlers ignore theirs.
Imports ObredexCommon
Imports System.IO

Public Class FrmExport
    ''' <summary>
    ''' The control or report to export, as given to the constructor. It is only read, and its
    ''' run-time type decides which export overload the buttons reach.
    ''' </summary>
    Dim Obj As Object
    ''' <summary>
    ''' Message helper built with the application title. It is used for warnings (Mesaj), the
    ''' open-file question (Sor) and error display (Hata).
    ''' </summary>
    Dim Msg As Obredex.Editors.Messages = New Obredex.Editors.Messages(My.Application.Info.Title)
    ''' <summary>
    ''' Used here only for its OpenMessage text, which is asked after a save to the chosen folder.
    ''' </summary>
    Dim Export As Obredex.Editors.Exports = New Obredex.Editors.Exports()
    ''' <summary>
    ''' Path.GetTempPath ends with a directory separator, so the preview exports join it directly to
    ''' TempFileName without adding one.
    ''' </summary>
    Dim temp As String = System.IO.Path.GetTempPath()
    Dim TempFileName As String = ""

    ''' <summary>
    ''' The caller passes the object to export and a proposed file name. The name prefills
    ''' txtDosyaAdi and can be edited before export.
    ''' </summary>
    Sub New(sender As Object, Text As String)
        ' Bu çağırı, Tasarımcı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra başlangıç
        ' herhangi bir işlemi ekleyin.
        Obj = sender
        txtDosyaAdi.Text = Text
        ' Index 0 makes every grid Excel export use Value text mode until the user changes it. The
        ' report Excel overload does not read this combo.
        cmbExportMode.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Closes the form without exporting; any exception from Close is ignored.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The checks run only in "Windows İle Aç" mode (index 0), because only that mode writes to the
    ''' chosen folder. Preview mode writes to the temp folder under the given name. After a
    ''' warning it returns False and the export button stops.
    ''' </summary>
    Function Kontrol() As Boolean
        Try
            ' In any other mode neither field is checked. An empty name is then allowed and gives
            ' a temp file named only by its extension, such as ".xlsx".
            If RadioGroup1.SelectedIndex = 0 Then
                ' Trim makes a path made only of spaces count as missing.
                If txtYol.Text.Trim = "" Then
                    Msg.Mesaj("Dosyanın Kayıt Edileceği " & Chr(34) & "Dosya Yolu" & Chr(34) & " Bulunamadı ...",  True)
                    Return False
                End If

                If txtDosyaAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Dosya Adı Belirtiniz ...",  True)
                    Return False
                End If
            End If
        Catch ex As Exception
        End Try
        ' Also reached when a check throws, because the empty Catch lets execution fall through to
        ' True.
        Return True
    End Function


    ''' <summary>
    ''' Excel export button. It validates, builds the target path and hands Obj to the Excel
    ''' overload that matches its run-time type.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try

            ' A False result has already shown its warning, so the handler only stops here.
            If Kontrol() = False Then Exit Sub

            ' In save mode Kontrol guarantees this is not empty. A browsed folder already ends in
            ' a backslash, so the path below gets a doubled one: C:\Out\ with the name Rapor gives
            ' C:\Out\\Rapor.xlsx.
            Dim Dizin = txtYol.Text.Trim

            ' In preview mode no folder is needed, and the export falls back to the user's temp folder.
            If String.IsNullOrEmpty(Dizin) = True Then Dizin = Path.GetTempPath()

            Dim FileName As String = txtDosyaAdi.Text.Trim
            ' txtExExcel index 0 means xls and any other index means xlsx. The same test picks the
            ' enum value passed below, so the extension and the writer stay in step.
            Dim Extension As String = If(txtExExcel.SelectedIndex <> 0, "xlsx", "xls")
            Dim Format As String = Dizin & "\" & FileName & "." & Extension

            ' Obj is typed Object, so this call is resolved at run time. A type that matches none
            ' of the five Excel overloads throws here, and the Catch below shows the error.
            Excel(Obj, Format, If(txtExExcel.SelectedIndex <> 0, Obredex.Editors.Exports.ExcelFormat.xlsx, Obredex.Editors.Exports.ExcelFormat.xls))

        Catch ex As Exception
            ' Covers path building and overload resolution; errors inside the export routine are
            ' already caught and shown there.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick the save folder and appends a backslash to the chosen path. A cancelled
    ''' dialog leaves the box unchanged.
    ''' </summary>
    Private Sub txtYol_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtYol.ButtonClick
        Try
            Dim FFolder As New FolderBrowserDialog
            If FFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtYol.Text = FFolder.SelectedPath & "\"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PDF export button. It builds the path the same way as the Excel button, with a fixed .pdf
    ''' extension.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If Kontrol() = False Then Exit Sub

            Dim Dizin = txtYol.Text.Trim

            If String.IsNullOrEmpty(Dizin) = True Then Dizin = Path.GetTempPath()

            Dim FileName As String = txtDosyaAdi.Text.Trim
            Dim Format As String = Dizin & "\" & FileName & ".pdf"
            ' Resolved at run time against the five Pdf overloads, like the Excel call.
            Pdf(Obj, Format)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' CSV export button. It builds the path the same way; in preview mode the .csv opens in the
    ''' Excel preview form.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Try

            If Kontrol() = False Then Exit Sub

            Dim Dizin = txtYol.Text.Trim

            If String.IsNullOrEmpty(Dizin) = True Then Dizin = Path.GetTempPath()

            Dim FileName As String = txtDosyaAdi.Text.Trim
            Dim Format As String = Dizin & "\" & FileName & ".csv"

            ' Resolved at run time against the five Csv overloads.
            Csv(Obj, Format)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Word export button. Its extension comes from the format editor's value rather than a fixed
    ''' string.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try

            If Kontrol() = False Then Exit Sub

            Dim Dizin = txtYol.Text.Trim

            If String.IsNullOrEmpty(Dizin) = True Then Dizin = Path.GetTempPath()

            Dim FileName As String = txtDosyaAdi.Text.Trim
            ' The extension comes from the editor's value text, while the SelectedIndex test below
            ' picks the writer: index 0 takes the RTF branch and any other index writes DOCX. If
            ' EditValue is Nothing, ToString throws and the Catch below reports it.
            Dim Extension As String = txtExWord.EditValue.ToString
            Dim Format As String = Dizin & "\" & FileName & "." & Extension

            ' Resolved at run time against the five Word overloads. The enum mirrors the index
            ' test, while the extension above mirrors the editor text.
            Word(Obj, Format, If(txtExWord.SelectedIndex <> 0, Obredex.Editors.Exports.WordFormat.docx, Obredex.Editors.Exports.WordFormat.doc))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the same path with each character listed in ReplaceChars turned into a space, but
    ''' only in the file-name part. The folder part is rebuilt from FileInfo.DirectoryName.
    ''' </summary>
    Function ReplaceFileName(FileName As String) As String
        ' The name is what follows the last backslash, the one the export buttons put before
        ' it, so a slash or colon in the name is replaced below instead of splitting the path or
        ' making FileInfo throw.
        Dim LastSeparator As Integer = FileName.LastIndexOf("\")
        ' Only the folder prefix, trailing backslash included, goes to FileInfo. A path with no
        ' backslash gives LastSeparator -1 and an empty string here, which FileInfo rejects with
        ' an exception, so callers must pass a path that contains one.
        Dim Info As New FileInfo(FileName.Substring(0, LastSeparator + 1))

        Dim NewName = FileName.Substring(LastSeparator + 1)

        ' The doubled quote inside the literal stands for a single quote character. The set
        ' therefore covers backslash, slash, colon, asterisk, question mark, quote, both angle
        ' brackets and pipe.
        Dim ReplaceChars = "\/:*?""<>|"
        For Each C In ReplaceChars
            NewName = NewName.Replace(C, " ")
        Next
        ' DirectoryName has no trailing separator, so one is added back. For example,
        ' C:\Out\Rapor:1.xlsx becomes C:\Out\Rapor 1.xlsx.
        ReplaceFileName = Info.DirectoryName & "\" & NewName
    End Function

    ''' <summary>
    ''' GridView Excel export. Both option objects are always built and set up, and the Format
    ''' argument decides which one is used.
    ''' </summary>
    Sub Excel(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView, FileName As String, Format As Obredex.Editors.Exports.ExcelFormat)
        Try
            ' The preview copy takes the same cleaned name as the saved file. TempFileName is a
            ' form field that each export overwrites before use.
            FileName = ReplaceFileName(FileName)
            ' GetFileName keeps only the cleaned name, for example Rapor 1.xlsx, so that it can be
            ' placed in the temp folder in preview mode.
            TempFileName = Path.GetFileName(FileName)


            Dim xlsx As DevExpress.XtraPrinting.XlsxExportOptionsEx = New DevExpress.XtraPrinting.XlsxExportOptionsEx
            Dim xls As DevExpress.XtraPrinting.XlsExportOptionsEx = New DevExpress.XtraPrinting.XlsExportOptionsEx

            ' cmbExportMode index 0 selects Value mode, which writes cell values as typed data;
            ' any other index selects Text, which writes the displayed strings.
            xlsx.TextExportMode = If(cmbExportMode.SelectedIndex = 0, DevExpress.XtraPrinting.TextExportMode.Value, DevExpress.XtraPrinting.TextExportMode.Text)
            xls.TextExportMode = If(cmbExportMode.SelectedIndex = 0, DevExpress.XtraPrinting.TextExportMode.Value, DevExpress.XtraPrinting.TextExportMode.Text)

            ' DataAware mode uses the library's data-aware exporter rather than a copy of the
            ' printed layout.
            xlsx.ExportType = DevExpress.Export.ExportType.DataAware
            xls.ExportType = DevExpress.Export.ExportType.DataAware

            ' Save mode writes straight to the cleaned path. Preview mode writes the same file
            ' name into the temp folder, so repeated previews of one name reuse one temp path.
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    grid.ExportToXls(FileName, xls)
                Else
                    grid.ExportToXlsx(FileName, xlsx)
                End If
            Else
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    grid.ExportToXls(temp & TempFileName, xls)
                Else
                    grid.ExportToXlsx(temp & TempFileName, xlsx)
                End If
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                ' Only an OK answer from Sor launches the file through the shell's associated
                ' program. The file stays saved either way.
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                ' Show opens the preview modelessly, so this form stays open and can export again.
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' BandedGridView Excel export, with the same steps as the GridView overload. Here xls copies
    ''' its text mode from xlsx instead of reading the combo a second time.
    ''' </summary>
    Sub Excel(ByVal grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, FileName As String, Format As Obredex.Editors.Exports.ExcelFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)

            Dim xlsx As DevExpress.XtraPrinting.XlsxExportOptionsEx = New DevExpress.XtraPrinting.XlsxExportOptionsEx
            Dim xls As DevExpress.XtraPrinting.XlsExportOptionsEx = New DevExpress.XtraPrinting.XlsExportOptionsEx
            xlsx.TextExportMode = If(cmbExportMode.SelectedIndex = 0, DevExpress.XtraPrinting.TextExportMode.Value, DevExpress.XtraPrinting.TextExportMode.Text)
            xls.TextExportMode = xlsx.TextExportMode


            xlsx.ExportType = DevExpress.Export.ExportType.DataAware
            xls.ExportType = DevExpress.Export.ExportType.DataAware


            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    grid.ExportToXls(FileName, xls)
                Else
                    grid.ExportToXlsx(FileName, xlsx)
                End If
            Else
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    grid.ExportToXls(temp & TempFileName, xls)
                Else
                    grid.ExportToXlsx(temp & TempFileName, xlsx)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pivot grid Excel export, with the same option setup and the same save-or-preview branching
    ''' as the grid overloads.
    ''' </summary>
    Sub Excel(ByVal Grid As DevExpress.XtraPivotGrid.PivotGridControl, FileName As String, Format As Obredex.Editors.Exports.ExcelFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)

            Dim xlsx As DevExpress.XtraPrinting.XlsxExportOptionsEx = New DevExpress.XtraPrinting.XlsxExportOptionsEx
            Dim xls As DevExpress.XtraPrinting.XlsExportOptionsEx = New DevExpress.XtraPrinting.XlsExportOptionsEx
            xlsx.TextExportMode = If(cmbExportMode.SelectedIndex = 0, DevExpress.XtraPrinting.TextExportMode.Value, DevExpress.XtraPrinting.TextExportMode.Text)
            xls.TextExportMode = xlsx.TextExportMode


            xlsx.ExportType = DevExpress.Export.ExportType.DataAware
            xls.ExportType = DevExpress.Export.ExportType.DataAware

            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    Grid.ExportToXls(FileName, xls)
                Else
                    Grid.ExportToXlsx(FileName, xlsx)
                End If
            Else
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    Grid.ExportToXls(temp & TempFileName, xls)
                Else
                    Grid.ExportToXlsx(temp & TempFileName, xlsx)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' TreeList Excel export, with the same option setup and save-or-preview branching as the grid
    ''' overloads.
    ''' </summary>
    Sub Excel(ByVal grid As DevExpress.XtraTreeList.TreeList, FileName As String, Format As Obredex.Editors.Exports.ExcelFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)

            Dim xlsx As DevExpress.XtraPrinting.XlsxExportOptionsEx = New DevExpress.XtraPrinting.XlsxExportOptionsEx
            Dim xls As DevExpress.XtraPrinting.XlsExportOptionsEx = New DevExpress.XtraPrinting.XlsExportOptionsEx
            xlsx.TextExportMode = If(cmbExportMode.SelectedIndex = 0, DevExpress.XtraPrinting.TextExportMode.Value, DevExpress.XtraPrinting.TextExportMode.Text)
            xls.TextExportMode = xlsx.TextExportMode

            xlsx.ExportType = DevExpress.Export.ExportType.DataAware
            xls.ExportType = DevExpress.Export.ExportType.DataAware

            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    grid.ExportToXls(FileName, xls)
                Else
                    grid.ExportToXlsx(FileName, xlsx)
                End If
            Else
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    grid.ExportToXls(temp & TempFileName, xls)
                Else
                    grid.ExportToXlsx(temp & TempFileName, xlsx)
                End If
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Report Excel export. No per-call options are passed, so cmbExportMode and the data-aware
    ''' setting do not apply here.
    ''' </summary>
    Sub Excel(ByVal Rpr As DevExpress.XtraReports.UI.XtraReport, FileName As String, Format As Obredex.Editors.Exports.ExcelFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    Rpr.ExportToXls(FileName, Nothing)
                Else
                    Rpr.ExportToXlsx(FileName, Nothing)
                End If
            Else
                If Format = Obredex.Editors.Exports.ExcelFormat.xls Then
                    Rpr.ExportToXls(temp & TempFileName, Nothing)
                Else
                    Rpr.ExportToXlsx(temp & TempFileName, Nothing)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' GridView Word export. The doc format is written as RTF and the other format as DOCX; preview
    ''' mode opens the Word preview form.
    ''' </summary>
    Sub Word(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView, FileName As String, Format As Obredex.Editors.Exports.WordFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(FileName)
                Else
                    grid.ExportToDocx(FileName)
                End If
            Else
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(temp & TempFileName)
                Else
                    grid.ExportToDocx(temp & TempFileName)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmWord
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' TreeList Word export, with the same RTF/DOCX choice and branching as the GridView overload.
    ''' </summary>
    Sub Word(ByVal grid As DevExpress.XtraTreeList.TreeList, FileName As String, Format As Obredex.Editors.Exports.WordFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(FileName)
                Else
                    grid.ExportToDocx(FileName)
                End If
            Else
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(temp & TempFileName)
                Else
                    grid.ExportToDocx(temp & TempFileName)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmWord
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' BandedGridView Word export, with the same RTF/DOCX choice and branching.
    ''' </summary>
    Sub Word(ByVal grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, FileName As String, Format As Obredex.Editors.Exports.WordFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(FileName)
                Else
                    grid.ExportToDocx(FileName)
                End If
            Else
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(temp & TempFileName)
                Else
                    grid.ExportToDocx(temp & TempFileName)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmWord
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pivot grid Word export, with the same RTF/DOCX choice and branching.
    ''' </summary>
    Sub Word(ByVal grid As DevExpress.XtraPivotGrid.PivotGridControl, FileName As String, Format As Obredex.Editors.Exports.WordFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(FileName)
                Else
                    grid.ExportToDocx(FileName)
                End If
            Else
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    grid.ExportToRtf(temp & TempFileName)
                Else
                    grid.ExportToDocx(temp & TempFileName)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmWord
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Report Word export with no per-call options. Preview mode still goes to the Word preview
    ''' form.
    ''' </summary>
    Sub Word(ByVal Rpr As DevExpress.XtraReports.UI.XtraReport, FileName As String, Format As Obredex.Editors.Exports.WordFormat)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    Rpr.ExportToRtf(FileName, Nothing)
                Else
                    Rpr.ExportToDocx(FileName, Nothing)
                End If
            Else
                If Format = Obredex.Editors.Exports.WordFormat.doc Then
                    Rpr.ExportToRtf(temp & TempFileName, Nothing)
                Else
                    Rpr.ExportToDocx(temp & TempFileName, Nothing)
                End If
            End If
            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmWord
                FE.Open(temp & TempFileName)
                FE.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' GridView PDF export that passes a default PdfExportOptions object. Preview mode opens the
    ''' PDF preview form.
    ''' </summary>
    Sub Pdf(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            Dim options As DevExpress.XtraPrinting.PdfExportOptions = New DevExpress.XtraPrinting.PdfExportOptions()

            Dim printingSystem1 As DevExpress.XtraPrinting.PrintingSystemBase = New DevExpress.XtraPrinting.PrintingSystemBase()
            printingSystem1.PageSettings.Landscape = True
            printingSystem1.PageSettings.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4

            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToPdf(FileName, options)
            Else
                grid.ExportToPdf(temp & TempFileName, options)
            End If


            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmPdf
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' TreeList PDF export with the library's default PDF settings.
    ''' </summary>
    Sub Pdf(ByVal grid As DevExpress.XtraTreeList.TreeList, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)

            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToPdf(FileName)
            Else
                grid.ExportToPdf(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmPdf
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' BandedGridView PDF export with the library's default PDF settings.
    ''' </summary>
    Sub Pdf(ByVal grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)

            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToPdf(FileName)
            Else
                grid.ExportToPdf(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmPdf
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pivot grid PDF export with the library's default PDF settings.
    ''' </summary>
    Sub Pdf(ByVal grid As DevExpress.XtraPivotGrid.PivotGridControl, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToPdf(FileName)
            Else
                grid.ExportToPdf(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmPdf
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Report PDF export with no per-call options.
    ''' </summary>
    Sub Pdf(ByVal Rpr As DevExpress.XtraReports.UI.XtraReport, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)

            If RadioGroup1.SelectedIndex = 0 Then
                Rpr.ExportToPdf(FileName, Nothing)
            Else
                Rpr.ExportToPdf(temp & TempFileName, Nothing)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmPdf
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' GridView CSV export. In preview mode the CSV opens in the Excel preview form, not a separate
    ''' viewer.
    ''' </summary>
    Sub Csv(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToCsv(FileName)
            Else
                grid.ExportToCsv(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' TreeList CSV export, with the same save-or-preview branching.
    ''' </summary>
    Sub Csv(ByVal grid As DevExpress.XtraTreeList.TreeList, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToCsv(FileName)
            Else
                grid.ExportToCsv(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' BandedGridView CSV export, with the same save-or-preview branching.
    ''' </summary>
    Sub Csv(ByVal grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToCsv(FileName)
            Else
                grid.ExportToCsv(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pivot grid CSV export, with the same save-or-preview branching.
    ''' </summary>
    Sub Csv(ByVal grid As DevExpress.XtraPivotGrid.PivotGridControl, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                grid.ExportToCsv(FileName)
            Else
                grid.ExportToCsv(temp & TempFileName)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Report CSV export with no per-call options.
    ''' </summary>
    Sub Csv(ByVal Rpr As DevExpress.XtraReports.UI.XtraReport, FileName As String)
        Try
            FileName = ReplaceFileName(FileName)
            TempFileName = Path.GetFileName(FileName)
            If RadioGroup1.SelectedIndex = 0 Then
                Rpr.ExportToCsv(FileName, Nothing)
            Else
                Rpr.ExportToCsv(temp & TempFileName, Nothing)
            End If

            If RadioGroup1.SelectedIndex = 0 Then
                If Msg.Sor(Export.OpenMessage, False) = DialogResult.OK Then
                    Process.Start(FileName)
                End If
            Else
                Dim FE As New ObredexPreview.FrmExcel
                FE.Open(temp & TempFileName)
                FE.Show()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the label opens the same folder dialog. Passing Nothing for the event args works
    ''' because that handler never reads them.
    ''' </summary>
    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles LabelControl1.Click
        Try
            txtYol_ButtonClick(sender, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a filled path box opens that folder through the shell. A missing or invalid
    ''' path is ignored by the empty Catch.
    ''' </summary>
    Private Sub txtYol_DoubleClick(sender As Object, e As EventArgs) Handles txtYol.DoubleClick
        Try
            If txtYol.Text <> "" Then
                Process.Start(txtYol.Text.Trim)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
