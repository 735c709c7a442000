' Stand-in for the licence server of the product. It holds no licence and passes no key, file
' or setting: every request for the installed licence is refused with a "no licence" error.
Namespace ObredexLisans
    ''' <summary>The installed licence: licensee, seats, type, dates and licensed modules.</summary>
    Public Class LisanBilgileri
        Public Property LISANSCARUNVAN As String
        Public Property LISANSCARYETKILI As String
        Public Property LISANSCARTELNO As String
        Public Property LISANSSAYISI As Integer
        Public Property LISANSTIPI As String
        Public Property LISANSACILISTAR As Date
        Public Property LISANSBITISTAR As Date
        Public Property Moduller As New List(Of LisansModul)
    End Class

    ''' <summary>One licensed module.</summary>
    Public Class LisansModul
        Public Property LISANSHARMODULACIKLAMA As String
        Public Property LISANSHARMODULDURUMU As Boolean
        Public Property LISANSHARMODULBITTAR As Date
    End Class
End Namespace

Namespace ObredexLisans.Araclar
    Public Module Islemler
        ''' <summary>Asks the licence server for the installed licence; this stand-in always refuses.</summary>
        Public Function GetObredexLisansConfig() As LisanBilgileri
            Throw New LisansYokException()
        End Function
    End Module

    Public Class LisansYokException
        Inherits Exception
        Public Sub New()
            MyBase.New("Lisans bulunamadı: bu kurulumun geçerli bir lisansı yok. (No licence.)")
        End Sub
    End Class
End Namespace
