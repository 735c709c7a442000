' Lists the report designs stored in the company database for one module and lets the user
' preview, print, export or bulk-export them as PDF. Each design row supplies a layout file name,
' a caption and an SQL query. The query runs with up to three string parameters given at
' construction, or, when a key field is set, once per row of the supplied table. Results are
' either merged into one report or written as one PDF per row. One shared SqlConnection is
' reopened around each query and disposed with the form, and the constructor chosen decides which
' printer controls and buttons appear.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.EditorControls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Enums
Imports ObredexPreview
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.Data

Public Class FrmListDizaynTip
    Dim DizaynModul As Design.Moduller
    Dim Param1 As String
    Dim Param2 As String
    Dim Param3 As String
    Dim Msg As New Messages(ApplicationName)
    ''' <summary>
    ''' Shared by Liste and ExecuteQuery, each of which closes it if open before reopening; it is
    ''' disposed in the Disposed handler.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Set once a button is handled with a focused row, so FormClosing can report DialogResult.OK
    ''' to the caller.
    ''' </summary>
    Private PrintFlag As Boolean = False
    Dim grid As New GridControl
    ''' <summary>
    ''' Stays an empty new table unless the DataTable constructor supplies one; it feeds direct
    ''' printing, merged reports and bulk PDF export.
    ''' </summary>
    Dim Dt As New DataTable
    Dim KeyField As String = ""


    ''' <summary>
    ''' Grid variant: hides the printer group and the direct print button at index 3.
    ''' </summary>
    Public Sub New(_DizaynModul As Design.Moduller, _Param1 As String, _Param2 As String, _Param3 As String, _Grid As GridControl)
        InitializeComponent()
        DizaynModul = _DizaynModul
        Param1 = _Param1
        Param2 = _Param2
        Param3 = _Param3
        grid = _Grid
        GroupYazici.Visible = False
        secButton.Buttons(3).Visible = False
        TopluPdfButonunuHazirla()
    End Sub
    Public Sub New(_DizaynModul As Design.Moduller, _Param1 As String, _Param2 As String, _Param3 As String)
        InitializeComponent()
        DizaynModul = _DizaynModul
        Param1 = _Param1
        Param2 = _Param2
        Param3 = _Param3
        GroupYazici.Visible = False
        secButton.Buttons(3).Visible = False
        TopluPdfButonunuHazirla()
    End Sub
    ''' <summary>
    ''' Table variant: shows the printer group and direct print button; the bulk PDF button appears
    ''' only when _KeyField is not empty.
    ''' </summary>
    Public Sub New(_DizaynModul As Design.Moduller, _Param1 As String, _Param2 As String, _Param3 As String, _dt As DataTable, Optional _KeyField As String = "")
        InitializeComponent()
        DizaynModul = _DizaynModul
        Param1 = _Param1
        Param2 = _Param2
        Param3 = _Param3
        Dt = _dt
        KeyField = _KeyField
        GroupYazici.Visible = True
        secButton.Buttons(3).Visible = True
        TopluPdfButonunuHazirla()
    End Sub

    ''' <summary>
    ''' Button indices used by secButton_ButtonClick: 0 preview, 1 print dialog, 2 export, 3 direct
    ''' print, 4 bulk PDF.
    ''' </summary>
    Private Const TopluPdfButtonIndex As Integer = 4

    Private Sub TopluPdfButonunuHazirla()
        ' The constructors use Buttons(3), so with exactly four buttons the new one lands at index
        ' 4; if a fifth already exists it is reused instead of added.
        If secButton.Buttons.Count <= TopluPdfButtonIndex Then
            Dim btn = New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
            btn.Caption = "Toplu PDF Çıktı"
            btn.ImageOptions.Image = My.Resources.exporttopdf_16x16
            btn.ToolTip = "Toplu PDF Çıktı"
            secButton.Buttons.Add(btn)
        End If

        Dim topluPdfGorunur As Boolean = KeyField <> ""
        secButton.Buttons(TopluPdfButtonIndex).Visible = topluPdfGorunur
        ' Widens the column to make room for the extra button: 230 with bulk PDF visible, 124
        ' without.
        GridColumn1.Width = If(topluPdfGorunur, 230, 124)
    End Sub
    ''' <summary>
    ''' Fills the design list, then the printer combo with the default printer preselected; any
    ''' exception here is swallowed.
    ''' </summary>
    Private Sub FrmListDizaynTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call Liste()
            Dim DefaultPrinter As String = ""
            Dim printer As New PrinterSettings()
            DefaultPrinter = printer.PrinterName

            Me.comboYazici.Properties.Items.Clear()

            Dim I As Integer
            For I = 0 To PrinterSettings.InstalledPrinters.Count - 1
                Dim p As String = PrinterSettings.InstalledPrinters(I)
                Me.comboYazici.Properties.Items.Add(p)
            Next I
            Me.comboYazici.EditValue = DefaultPrinter
        Catch ex As System.Exception

        End Try
    End Sub
    ''' <summary>
    ''' Admins see every design of the module; other users see only designs with a TDESIGNYETKI row
    ''' for their user code whose TDESYETKIIZIN is 1.
    ''' </summary>
    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmdy As New SqlClient.SqlCommand()
            cmdy.Connection = Baglan
            ' Either flag equal to 1 counts as admin.
            Dim isAdmin As Boolean = KulInfo.KULYONETICI = 1 OrElse KulInfo.KULADMIN = 1
            ' SirketName is interpolated as the database name, while module, user code and admin
            ' flag go in as parameters.
            cmdy.CommandText = $"
            SELECT D.* 
            FROM {SirketName}..OBREDEX_DESIGN D WITH(NOLOCK)
            WHERE 
                D.DESMODUL = @DESMODUL
                AND (
                    @IS_ADMIN = 1 
                    OR 
                    EXISTS ( 
                        SELECT 1 
                        FROM {SirketName}..TDESIGNYETKI Y WITH(NOLOCK)
                        WHERE Y.TDESYETKIDESID = D.DESID
                          AND Y.TDESYETKIKULKOD = @KULKOD
                          AND Y.TDESYETKIIZIN = 1
                    )
                )
        "

            cmdy.Parameters.AddWithValue("@DESMODUL", DizaynModul)
            cmdy.Parameters.AddWithValue("@KULKOD", KulKod)
            cmdy.Parameters.AddWithValue("@IS_ADMIN", isAdmin)

            Dim dayListe As New SqlClient.SqlDataAdapter(cmdy)
            Dim listeDt As New System.Data.DataTable
            dayListe.Fill(listeDt)
            GridControl3.DataSource = listeDt
        Catch ex As Exception
            Call Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Prints a single report bound directly to Dt without running the design query; nothing prints
    ''' when Dt is empty.
    ''' </summary>
    Public Sub PrintGridData(DizName As String)
        Try
            If comboYazici.SelectedItem = "" Then
                Call Msg.Mesaj("Lütfen Yazıcı Seçiniz ...", True)
                Return
            End If
            ' A non-numeric quantity makes CInt throw, which the Catch shows through Msg.Hata.
            Dim Miktar = CInt(txtMiktar.EditValue)
            If Miktar <= 0 Then
                Call Msg.Mesaj("Lütfen Miktar Giriniz ...", True)
                Return
            End If
            Dim Dizayn = New XtraReport()
            Dim tool = New ReportPrintTool(Dizayn)
            Dizayn.LoadLayoutFromXml(Path.DizaynPath + "\" + DizName)
            Dizayn.DataSource = Dt
            ' The StartPrint handler applies the copy count again to the PrintDocument that
            ' actually prints.
            AddHandler Dizayn.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
            If Dt IsNot Nothing Then
                If Dt.Rows.Count > 0 Then
                    If Miktar > 0 Then
                        ' Stored in the field so ReportOnStartPrint can read it.
                        copies = Miktar
                        tool.PrinterSettings.PrinterName = comboYazici.SelectedItem.ToString().Trim
                        tool.PrinterSettings.Copies = copies
                        tool.Report.Print()
                    End If
                End If
            End If
        Catch ex As Exception
            Call Msg.Hata(ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Builds the report from per-key queries through GetMergedReport and prints it only if a
    ''' document was produced.
    ''' </summary>
    Public Sub PrintGridSelectData(DizName As String, Srg As String)
        Try
            If comboYazici.SelectedItem = "" Then
                Call Msg.Mesaj("Lütfen Yazıcı Seçiniz ...", True)
                Return
            End If
            Dim Miktar = CInt(txtMiktar.EditValue)
            If Miktar <= 0 Then
                Call Msg.Mesaj("Lütfen Miktar Giriniz ...", True)
                Return
            End If
            Dim Dizayn = GetMergedReport(DizName, Srg)
            Dim tool = New ReportPrintTool(Dizayn)

            AddHandler Dizayn.PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
            ' Pages stays at zero when GetMergedReport found no rows, because CreateDocument is
            ' then never called.
            If Dizayn.Pages.Count > 0 Then
                If Miktar > 0 Then
                    copies = Miktar
                    tool.PrinterSettings.PrinterName = comboYazici.SelectedItem.ToString().Trim
                    tool.PrinterSettings.Copies = copies
                    tool.Report.Print()
                End If
            End If
        Catch ex As Exception
            Call Msg.Hata(ex)
        Finally
        End Try
    End Sub
    Private Function GetMergedReport(DizName As String, Srg As String) As XtraReport
        Dim PrintReport = New XtraReport
        Dim PrintDt As DataTable = Nothing
        Try
            If KeyField <> "" AndAlso Dt IsNot Nothing AndAlso Dt.Rows.Count > 0 Then
                For Each row As DataRow In Dt.Rows
                    Dim keyValue = row(KeyField).ToString()
                    Dim rowDt As DataTable = ExecuteQuery(Srg, keyValue)

                    If rowDt IsNot Nothing AndAlso rowDt.Rows.Count > 0 Then
                        If PrintDt Is Nothing Then
                            ' The first non-empty result is copied so its schema becomes the
                            ' target for later rows.
                            PrintDt = rowDt.Copy()
                        Else
                            For Each newRow As DataRow In rowDt.Rows
                                ' ImportRow matches columns by name against the first result's
                                ' schema, so columns missing from it are dropped.
                                PrintDt.ImportRow(newRow)
                            Next
                        End If
                    End If
                Next
            Else
                PrintDt = ExecuteQuery(Srg)
            End If

            If PrintDt IsNot Nothing AndAlso PrintDt.Rows.Count > 0 Then
                PrintReport.LoadLayoutFromXml(Path.DizaynPath + "\" + DizName)
                PrintReport.DataSource = PrintDt
                PrintReport.CreateDocument()
            End If
        Catch ex As Exception
            Call Msg.Hata(ex)
        End Try
        Return PrintReport
    End Function
    ''' <summary>
    ''' Trims the name and replaces each character invalid in file names with an underscore, for
    ''' example "A: 12/B" becomes "A_ 12_B"; a null or blank name becomes "Rapor".
    ''' </summary>
    Private Function DosyaAdiTemizle(deger As String) As String
        Dim dosya As String = If(deger Is Nothing, "", deger.Trim())
        For Each karakter In IO.Path.GetInvalidFileNameChars()
            dosya = dosya.Replace(karakter, "_"c)
        Next
        If dosya = "" Then dosya = "Rapor"
        Return dosya
    End Function
    ''' <summary>
    ''' Never overwrites an existing file: if X.pdf exists it tries X_1.pdf, then X_2.pdf, and so
    ''' on.
    ''' </summary>
    Private Function PdfDosyaYoluOlustur(klasor As String, dosyaAdi As String) As String
        Dim pdfYolu = IO.Path.Combine(klasor, dosyaAdi & ".pdf")
        Dim sayac = 1
        While IO.File.Exists(pdfYolu)
            pdfYolu = IO.Path.Combine(klasor, dosyaAdi & "_" & sayac.ToString() & ".pdf")
            sayac += 1
        End While
        Return pdfYolu
    End Function
    Private Function RaporDosyaAdiOlustur(DizCaption As String, Val As String, RowDt As DataTable) As String
        ' The file name is caption, " - ", then the key value, cleaned for file-system use.
        Dim TopluPdfDosyaAdiFormati = DizCaption & " - " & Val
        Return DosyaAdiTemizle(TopluPdfDosyaAdiFormati)
    End Function

    ''' <summary>
    ''' Writes one PDF per Dt row into a folder chosen by the user. Rows with an empty key, a failed
    ''' or empty query, or a report with no pages are skipped.
    ''' </summary>
    Private Sub ExportKeyFieldReportsToPdf(DizName As String, Srg As String, DizCaption As String)
        Try
            If KeyField = "" OrElse Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                Msg.Mesaj("PDF çıkarmak için seçili kayıt bulunamadı.", True)
                Return
            End If
            Using klasorDialog As New FolderBrowserDialog()
                klasorDialog.Description = "PDF dosyalarının kaydedileceği klasörü seçiniz"
                klasorDialog.ShowNewFolderButton = True
                ' Cancelling the folder dialog exports nothing and shows no message.
                If klasorDialog.ShowDialog() <> DialogResult.OK Then Return
                Dim Başarılı = 0
                For Each satir As DataRow In Dt.Rows
                    Dim rowVal = satir(KeyField).ToString()
                    If rowVal = "" Then Continue For  ' Boş değeri atla

                    Dim rowDt As DataTable = ExecuteQuery(Srg, rowVal)
                    If rowDt Is Nothing OrElse rowDt.Rows.Count = 0 Then Continue For  ' Boş tabloyu atla

                    ' Each report is disposed right after its export, so only one is held in
                    ' memory at a time.
                    Using tekilReport As New XtraReport()
                        tekilReport.LoadLayoutFromXml(Path.DizaynPath + "\" + DizName)
                        tekilReport.DataSource = rowDt
                        tekilReport.CreateDocument()
                        If tekilReport.Pages.Count > 0 Then
                            Dim raporBaslik = RaporDosyaAdiOlustur(DizCaption, rowVal, rowDt)
                            tekilReport.ExportToPdf(PdfDosyaYoluOlustur(klasorDialog.SelectedPath, raporBaslik))
                            Başarılı += 1
                        End If
                    End Using
                Next

                ' The count covers only files actually written, not every row in Dt.
                Msg.Mesaj(Başarılı.ToString & " adet PDF oluşturuldu.", False)
            End Using
        Catch ex As Exception
            Call Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs Srg on the shared connection and returns the filled table, or Nothing after showing the
    ''' error.
    ''' </summary>
    Private Function ExecuteQuery(Srg As String, Optional Prm As String = "") As DataTable
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            If Cmd.Parameters.Count <> 0 Then Cmd.Parameters.Clear()
            Cmd.CommandText = Srg
            ' An empty Prm falls back to Param1; for example, Prm "" with Param1 "5" binds @PARAM1
            ' = "5".
            Dim ParamValue = If(Prm = "", Param1, Prm)
            ' @PARAM1 is added when the query mentions it, found case-insensitively, or when a
            ' value exists; @PARAM2 and @PARAM3 are added only when mentioned.
            If Srg.IndexOf("@PARAM1", StringComparison.OrdinalIgnoreCase) >= 0 OrElse ParamValue <> "" Then
                Cmd.Parameters.AddWithValue("@PARAM1", ParamValue)
            End If
            If Srg.IndexOf("@PARAM2", StringComparison.OrdinalIgnoreCase) >= 0 Then Cmd.Parameters.AddWithValue("@PARAM2", Param2)
            If Srg.IndexOf("@PARAM3", StringComparison.OrdinalIgnoreCase) >= 0 Then Cmd.Parameters.AddWithValue("@PARAM3", Param3)
            Dim PrintDt As New DataTable
            Dim Da As New SqlClient.SqlDataAdapter(Cmd)
            Da.Fill(PrintDt)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Return PrintDt
        Catch ex As Exception
            Call Msg.Hata(ex)
            Return Nothing
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Shared between the direct print methods and the StartPrint handler, so it must be set before
    ''' Print is called.
    ''' </summary>
    Public copies As Integer
    Private Sub ReportOnStartPrint(sender As Object, e As PrintDocumentEventArgs)
        Try
            e.PrintDocument.PrinterSettings.Copies = copies
        Catch ex As Exception
            Call Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing without a focused row; otherwise reads DESNAME, DESCAPTION and DESQUERY from it
    ''' and dispatches on the button index.
    ''' </summary>
    Private Sub secButton_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secButton.ButtonClick
        Try
            If GridView3.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            ' Registers DataTable with the DevExpress deserialization settings before any layout
            ' is loaded from XML.
            DeserializationSettings.RegisterTrustedClass(GetType(DataTable))
            PrintFlag = True
            Dim Design = GridView3.GetFocusedRowCellValue("DESNAME").ToString.Trim
            Dim DizCaption = GridView3.GetFocusedRowCellValue("DESCAPTION").ToString.Trim
            Dim Srg = GridView3.GetFocusedRowCellValue("DESQUERY").ToString.Trim
            ' Bulk PDF returns early and never builds the merged report.
            If e.Button.Index = TopluPdfButtonIndex Then
                If KeyField <> "" Then ExportKeyFieldReportsToPdf(Design, Srg, DizCaption)
                Return
            End If
            If e.Button.Index = 3 Then 'Print
                ' With a key field, direct print runs the design query per row; without one, it
                ' prints Dt as is.
                If KeyField <> "" Then
                    PrintGridSelectData(Design, Srg)
                Else
                    PrintGridData(Design)
                End If
                Exit Sub
            End If
            ' Preview, print dialog and export all share the same merged report.
            Dim XtReport As XtraReport = GetMergedReport(Design, Srg)
            Select Case e.Button.Index
                Case 0
                    XtReport.ShowPreview()
                Case 1
                    XtReport.PrintDialog()
                Case 2
                    Using Form1 As New FrmExport(XtReport, DizCaption)
                        Form1.ShowDialog()
                    End Using
            End Select
        Catch ex As Exception
            Call Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns OK to the caller only if some action was triggered while the form was open.
    ''' </summary>
    Private Sub FrmListDizaynTip_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If PrintFlag = True Then
                MyBase.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub
    Private Sub FrmListDizaynTip_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        Baglan.Dispose()
    End Sub
    Private Sub btnKapat_Click(sender As System.Object, e As System.EventArgs)
        Try
            MyBase.Close()
        Catch ex As System.Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form both while a cell editor is active and while the grid itself has
    ''' focus.
    ''' </summary>
    Private Sub GridControl3_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl3.EditorKeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub GridControl3_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl3.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
