' Stand-in for a PDF viewer (a renderer): shows the file's name and pages and hands the file to the system's viewer.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace ObredexPreview
    ''' <summary>
    ''' Preview of a PDF just exported. It draws no pages itself: it shows the file's name, size and
    ''' its pages with their sizes (read from the page objects' MediaBox), and "Aç" hands the file to
    ''' the system's PDF viewer.
    ''' </summary>
    Public Class FrmPdf

        Dim Msg As New ObredexCommon.Obredex.Editors.Messages
        Dim Dosya As String = ""

        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub Open(ByVal path As String)
            Try
                ' Callers build Windows paths ("\"); on other systems the exporter wrote the file under "/".
                If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\"c, "/"c)
                Dosya = path
                Text = "PDF Önizleme - " & IO.Path.GetFileName(path)
                ' Latin-1 keeps one character per byte, so the PDF's object syntax reads as text.
                Dim icerik As String = Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(path))
                Dim dt As New DataTable
                dt.Columns.Add("SAYFA", GetType(Integer))
                dt.Columns.Add("BOYUT", GetType(String))
                Dim mb As New Regex("/MediaBox\s*\[\s*([-\d.]+)\s+([-\d.]+)\s+([-\d.]+)\s+([-\d.]+)\s*\]")
                Dim varsayilan As Match = mb.Match(icerik)
                For Each m As Match In Regex.Matches(icerik, "/Type\s*/Page(?![A-Za-z])")
                    ' The page's own dictionary ends at the next "endobj"; its MediaBox, when it has
                    ' one, is there; otherwise the first MediaBox of the file (the page tree's) holds.
                    Dim son As Integer = icerik.IndexOf("endobj", m.Index, StringComparison.Ordinal)
                    Dim bas As Integer = icerik.LastIndexOf(" obj", m.Index, StringComparison.Ordinal)
                    Dim kutu As Match = mb.Match(icerik.Substring(Math.Max(bas, 0), If(son < 0, icerik.Length, son) - Math.Max(bas, 0)))
                    If Not kutu.Success Then kutu = varsayilan
                    dt.Rows.Add(dt.Rows.Count + 1, If(kutu.Success, Boyut(kutu), ""))
                Next
                GridControl1.DataSource = dt
                lblBilgi.Text = IO.Path.GetFileName(path) & "   " & (New FileInfo(path).Length / 1024).ToString("n1") & " KB   " & dt.Rows.Count & " sayfa"
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Page size in millimetres from a MediaBox in points.</summary>
        Private Shared Function Boyut(m As Match) As String
            Dim f As Func(Of Integer, Double) = Function(i) Double.Parse(m.Groups(i).Value, Globalization.CultureInfo.InvariantCulture)
            Return CInt((f(3) - f(1)) * 25.4 / 72) & " x " & CInt((f(4) - f(2)) * 25.4 / 72) & " mm"
        End Function

        Private Sub btnAc_Click(sender As Object, e As EventArgs) Handles btnAc.Click
            Try
                If Dosya <> "" Then Process.Start(Dosya)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
