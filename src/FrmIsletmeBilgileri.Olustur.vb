' Declares a DevExpress form's shared fields, constructor and disposal; the connection field is
' built, not opened, from Command.Connection's connection string.
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports System.Data.OleDb
Imports ObredexCommon.Obredex.Menu
Imports System.Data.SqlClient
Partial Public Class FrmIsletmeBilgileri
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Public Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)

    Dim modul As Integer = 25

    ''' <summary>
    ''' InitializeComponent runs first so designer-created controls exist before other code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true; the base call runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
