Namespace ObredexMuhasebeForms
    ''' <summary>The chart of accounts (MUHHESAP) to pick an account from.</summary>
    Public Class FrmListMuhasebe
        Inherits ObredexForms.FrmListe

        Public Class IResult
            Public Property HesKod As String
            Public Property HesAdi As String
        End Class
        ''' <summary>
        ''' Starts empty; Sec appends the picked account when a row is chosen.
        ''' </summary>
        Public Result As New List(Of IResult)

        Public Sub New(ByVal _FormDialog As Boolean)
            MyBase.New()
            Text = "Muhasebe Hesap Planı"
            Tablo = "MUHHESAP"
            Alanlar = "MUHKOD, MUHADI"
            ' Searching 600*satış becomes %600%satış%, matching account codes and names together.
            AraIfade = "(MUHKOD + ' ' + ISNULL(MUHADI,''))"
            Sira = "MUHKOD"
            Kolon("MUHKOD", "Hesap Kodu")
            Kolon("MUHADI", "Hesap Adı", 350)
        End Sub

        Protected Overrides Sub Sec(dr As DataRow)
            ' Code and name are trimmed before they are handed to the caller.
            Result.Add(New IResult With {.HesKod = dr("MUHKOD").ToString.Trim, .HesAdi = dr("MUHADI").ToString.Trim})
        End Sub
    End Class
End Namespace
