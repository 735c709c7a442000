Imports System.Data.SqlClient

Namespace ObredexCommon
    ''' <summary>The session of the program: filled in by the start, read by the screens.</summary>
    Public Module Islemler
        Public Command As SqlCommand
        Public SirketName As String = ""
        Public MasterName As String = ""
        ''' <summary>Module switches of the installation; Config(0) is the one in force.</summary>
        Public Config As New List(Of ModulAyarlari) From {New ModulAyarlari}
    End Module

    Public Class ModulAyarlari
        Public Property MdlUretim As Boolean
    End Class
End Namespace
