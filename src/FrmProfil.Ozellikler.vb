' Adds two settable properties to this form: an accordion navigation control and a delegate that
' maps a String to a Boolean.
Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Linq.Expressions
Imports ObredexCommon.FromToolSon.MyDB
Imports ObredexCommon.DbModels
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports System.Drawing.Imaging

Partial Public Class FrmProfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    '''     Delegate tanimlamalar
    ''' </summary>
    Property MenuKontrol As DevExpress.XtraBars.Navigation.AccordionControl
    ''' <summary>
    ''' Holds a String-to-Boolean function as a delegate, so the form can evaluate it without
    ''' depending on how it is implemented.
    ''' </summary>
    Property AcilistaAcilabilir As Func(Of String, Boolean)
End Class
