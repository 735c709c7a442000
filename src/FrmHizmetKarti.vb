' Declares the controls and form-level state of a DevExpress form, with helper objects built from
' the shared Islemler command, connection string and user permission code each time an instance is
' created. The constructor builds the controls, and Dispose frees the designer's component
' container before handing off to the base form.
Imports System.Data.SqlClient
Imports ObredexCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmHizmetKarti
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these controls' events.
    ''' </summary>
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOnceki As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSonraki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnDetayBilgi As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnKayitBilgi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents durum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnIlk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txthizkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDovKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtDovTur As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtIskYuz5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIskYuz4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIskYuz3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIskYuz2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIskYuz1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKatsayi As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtFiyat As DevExpress.XtraEditors.CalcEdit

    ''' <summary>
    ''' Bekle and FiyatBekle start False for every new instance.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Msg As New Obredex.Editors.Messages
    ''' <summary>
    ''' These initializers run before the constructor body, so Islemler.Command and its Connection
    ''' must already be set when the form is created, or construction throws.
    ''' </summary>
    Dim Genel As New Obredex.Data.Eta.Genel(Islemler.Command)
    ''' <summary>
    ''' Baglan is a separate SqlConnection object that reuses only the connection string and is not
    ''' opened here.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command, Islemler.MasterName)
    Private con As New Obredex.Convert
    Dim FiyatBekle As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs after the field initializers above, so those fields exist before
    ''' any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container stays Nothing when no designer component needs one, so the check skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose runs on both paths, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
