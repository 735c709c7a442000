Imports System.IO
Imports System.Text
Imports NPOI.XWPF.UserModel

Namespace ObredexPreview
    ''' <summary>
    ''' Preview of a document just exported: RTF (the .doc export) is shown with its formatting;
    ''' a .docx shows its paragraphs and its tables' rows (cells separated by tabs) in order.
    ''' </summary>
    Public Class FrmWord

        Dim Msg As New ObredexCommon.Obredex.Editors.Messages

        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub Open(ByVal path As String)
            Try
                ' Callers build Windows paths ("\"); on other systems the exporter wrote the file under "/".
                If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\"c, "/"c)
                Text = "Word Önizleme - " & IO.Path.GetFileName(path)
                Dim bas(4) As Byte
                Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    fs.Read(bas, 0, bas.Length)
                End Using
                Dim imza As String = Encoding.ASCII.GetString(bas)
                If imza.StartsWith("{\rtf") Then
                    RichTextBox1.LoadFile(path, RichTextBoxStreamType.RichText)
                ElseIf imza.StartsWith("PK") Then
                    Dim sb As New StringBuilder
                    Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        Dim doc As New XWPFDocument(fs)
                        For Each el As IBodyElement In doc.BodyElements
                            If TypeOf el Is XWPFParagraph Then
                                sb.AppendLine(DirectCast(el, XWPFParagraph).Text)
                            ElseIf TypeOf el Is XWPFTable Then
                                For Each row As XWPFTableRow In DirectCast(el, XWPFTable).Rows
                                    sb.AppendLine(String.Join(vbTab, row.GetTableCells().Select(Function(c) c.GetText())))
                                Next
                            End If
                        Next
                    End Using
                    RichTextBox1.Text = sb.ToString
                Else
                    RichTextBox1.Text = File.ReadAllText(path)
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
