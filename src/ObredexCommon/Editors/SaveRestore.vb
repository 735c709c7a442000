Imports System.Runtime.CompilerServices
Imports System.Xml.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Namespace ObredexCommon.Obredex.Editors
    ''' <summary>Keeps the layout of a form's grids and splitters per user: restored when the form
    ''' opens, saved when it closes, in LayoutPath\user\form.control.xml. A missing file is normal.</summary>
    Public Class SaveRestore
        ''' <summary>
        ''' Maps each registered control to its layout file. The table is shared by all instances,
        ''' so a control is registered once even through different SaveRestore objects. It is weak,
        ''' so a disposed control does not stay alive through it.
        ''' </summary>
        Private Shared ReadOnly Bagli As New ConditionalWeakTable(Of Object, String)
        ''' <summary>
        ''' Stays Nothing when layoutPath is empty, and EventObject then does nothing.
        ''' </summary>
        Private ReadOnly Klasor As String

        Public Sub New(layoutPath As String, kulKod As String)
            ' Example: layoutPath "C:\L" and user "AB" give "C:\L\AB". Characters invalid in a
            ' file name become "_".
            If Not String.IsNullOrEmpty(layoutPath) Then Klasor = IO.Path.Combine(layoutPath, Temiz(If(kulKod, "")))
        End Sub

        ''' <summary>Restores the layout of a grid view or SplitContainerControl now and saves it
        ''' when its form closes. A control already registered is left as it is.</summary>
        Public Sub EventObject(control As Object, formName As String)
            If Klasor Is Nothing OrElse control Is Nothing Then Exit Sub
            Dim ad As String, ctl As Control
            If TypeOf control Is ColumnView Then
                ad = CType(control, ColumnView).Name : ctl = CType(control, ColumnView).GridControl
            ElseIf TypeOf control Is SplitContainerControl Then
                ad = CType(control, SplitContainerControl).Name : ctl = CType(control, Control)
            Else
                Exit Sub
            End If
            Dim dosya As String = Nothing
            ' Add throws on a key already present, so a control registered earlier returns here
            ' and keeps its first file and handlers.
            If Bagli.TryGetValue(control, dosya) Then Exit Sub
            ' Example: form "FrmStok" and view "gridView1" give "C:\L\AB\FrmStok.gridView1.xml".
            dosya = IO.Path.Combine(Klasor, Temiz(formName & "." & ad) & ".xml")
            Bagli.Add(control, dosya)
            Try
                If IO.File.Exists(dosya) Then Yukle(control, dosya)
            Catch ex As Exception
                ' A damaged layout file is ignored; the next close writes it again.
            End Try
            ' A ColumnView with no GridControl has its layout restored but never saved.
            If ctl Is Nothing Then Exit Sub
            ' Both handlers share this flag: FormClosed and HandleDestroyed can both fire, and
            ' only the first one writes the file.
            Dim kaydedildi As Boolean = False
            Dim kapaninca As EventHandler = Sub(s, e)
                                             If kaydedildi Then Exit Sub
                                             kaydedildi = True
                                             Try
                                                 ' The user folder is created only when saving;
                                                 ' restoring just checks that the file exists.
                                                 IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dosya))
                                                 Kaydet(control, dosya)
                                             Catch ex As Exception
                                             End Try
                                         End Sub
            Dim frm As Form = ctl.FindForm()
            ' FindForm runs at registration. A control not yet placed on a form is saved only
            ' through HandleDestroyed.
            If frm IsNot Nothing Then AddHandler frm.FormClosed, Sub(s, e) kapaninca(s, e)
            AddHandler ctl.HandleDestroyed, kapaninca
        End Sub

        Private Shared Sub Yukle(control As Object, dosya As String)
            If TypeOf control Is ColumnView Then
                CType(control, ColumnView).RestoreLayoutFromXml(dosya)
            Else
                Dim x = XElement.Load(dosya)
                Dim p As Integer
                ' A missing, non-numeric or zero position leaves the splitter where the designer
                ' put it.
                If Integer.TryParse(CStr(x.Attribute("SplitterPosition")), p) AndAlso p > 0 Then CType(control, SplitContainerControl).SplitterPosition = p
            End If
        End Sub

        Private Shared Sub Kaydet(control As Object, dosya As String)
            If TypeOf control Is ColumnView Then
                CType(control, ColumnView).SaveLayoutToXml(dosya)
            Else
                ' Writes a file of the form <Split SplitterPosition="250" />, which Yukle reads
                ' back.
                Call New XElement("Split", New XAttribute("SplitterPosition", CType(control, SplitContainerControl).SplitterPosition)).Save(dosya)
            End If
        End Sub

        Private Shared Function Temiz(s As String) As String
            ' Example: "a/b" becomes "a_b" on Windows, where "/" is among the invalid characters.
            For Each c In IO.Path.GetInvalidFileNameChars()
                s = s.Replace(c, "_"c)
            Next
            Return s
        End Function
    End Class
End Namespace
