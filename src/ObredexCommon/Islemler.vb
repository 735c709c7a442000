Imports System.Data.SqlClient

Namespace ObredexCommon
    ''' <summary>The session of the program: filled in by the start, read by the screens.</summary>
    Public Module Islemler
        ''' <summary>Shared command on an open connection to the company database.</summary>
        Public Command As SqlCommand
        Public SirketName As String = ""
        Public MasterName As String = ""
        Public ApplicationName As String = ""
        ''' <summary>Folder of the per-user grid layouts (SaveRestore).</summary>
        Public LayoutPath As String = ""
        Public KulKod As String = ""
        Public KulAdi As String = ""
        Public KulSifre As String = ""
        Public KulDepartman As String = ""
        Public KulSevNo As Integer
        ''' <summary>The logged-in user's row of the master user table.</summary>
        Public KulInfo As New KullaniciBilgileri
        ''' <summary>The users (KULKOD, KULADI) for lookups.</summary>
        Public DtKullanicilar As New DataTable
        ''' <summary>Configured folders (DizaynPath: report layouts).</summary>
        Public Path As New Yollar
        ''' <summary>Module switches of the installation; Config(0) is the one in force.</summary>
        Public Config As New List(Of ModulAyarlari) From {New ModulAyarlari}

        ''' <summary>The connection of the shared command.</summary>
        Public ReadOnly Property Connection As SqlConnection
            Get
                If Command Is Nothing Then Return Nothing
                Return Command.Connection
            End Get
        End Property

        ''' <summary>The licence of the installation, from the licence server.</summary>
        Public Function GetObredexLisansConfig() As ObredexLisans.LisanBilgileri
            Return ObredexLisans.Araclar.Islemler.GetObredexLisansConfig()
        End Function
    End Module

    Public Class ModulAyarlari
        Public Property MdlUretim As Boolean
    End Class

    Public Class Yollar
        Public Property DizaynPath As String = ""
    End Class

    ''' <summary>One row of the master user table (TKULDETAY).</summary>
    Public Class KullaniciBilgileri
        Public KULKOD As String = "", KULADI As String = "", KULSIFRE As String = "", KULDEPARTMAN As String = ""
        Public KULYETKIKOD As String = "", KULKISITKOD As String = "", KULGRUPKOD As String = "", KULGOREV As String = ""
        Public KULOZELKOD1 As String = "", KULOZELKOD2 As String = "", KULOZELKOD3 As String = "", KULOZELKOD4 As String = "", KULOZELKOD5 As String = ""
        Public KULMAIL As String = "", KULMAILADI As String = "", KULMAILSIFRE As String = "", KULMAILHOST As String = ""
        Public KULMAILPORT As String = "", KULMAILIMZA As String = "", KULTEMA As String = ""
        Public KULMAILSSL As Integer, KULYONETICI As Integer, KULADMIN As Integer, KULSEVNO As Integer
        Public KULFOTO As Image, KULBANNER As Image

        Public Sub New()
        End Sub

        ''' <summary>Takes the fields from a TKULDETAY row; columns the row lacks keep their defaults.</summary>
        Public Sub New(row As DataRow)
            For Each f In GetType(KullaniciBilgileri).GetFields()
                If Not row.Table.Columns.Contains(f.Name) OrElse IsDBNull(row(f.Name)) Then Continue For
                Dim v As Object = row(f.Name)
                Try
                    If f.FieldType Is GetType(Image) Then
                        Dim b = TryCast(v, Byte())
                        If b IsNot Nothing AndAlso b.Length > 0 Then
                            Using ms As New IO.MemoryStream(b)
                                f.SetValue(Me, New Bitmap(Image.FromStream(ms)))
                            End Using
                        End If
                    ElseIf f.FieldType Is GetType(Integer) Then
                        f.SetValue(Me, CInt(Val(v.ToString)))
                    Else
                        f.SetValue(Me, v.ToString.Trim)
                    End If
                Catch ex As Exception
                End Try
            Next
        End Sub
    End Class
End Namespace
