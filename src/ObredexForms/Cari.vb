Imports ObredexCommon

Namespace ObredexCariForms
    ''' <summary>Current-account cards (CARKART) to pick from.</summary>
    Public Class FrmListCarKart
        Inherits ObredexForms.FrmListe

        Public Class IResult
            Public Property CarKod As String
            Public Property Unvan1 As String
        End Class
        ''' <summary>
        ''' Starts empty; Sec appends the picked account when a row is double-clicked or Enter is
        ''' pressed on it.
        ''' </summary>
        Public Result As New List(Of IResult)

        Public Sub New(ByVal _FormDialog As Boolean)
            MyBase.New()
            Text = "Cari Kart Listesi"
            Tablo = "CARKART"
            Alanlar = "CARKOD, CARUNVAN"
            ' The base list turns a typed * into % and wraps the text in %, so typing ABC*LTD
            ' becomes %ABC%LTD% and finds code ABC01 with the title ABC TRADE LTD.
            AraIfade = "(CARKOD + ' ' + ISNULL(CARUNVAN,''))"
            Sira = "CARKOD"
            Kolon("CARKOD", "Cari Kodu")
            Kolon("CARUNVAN", "Ünvanı", 350)
        End Sub

        Protected Overrides Sub Sec(dr As DataRow)
            ' Both values are trimmed, so padded codes come back without their trailing spaces.
            Result.Add(New IResult With {.CarKod = dr("CARKOD").ToString.Trim, .Unvan1 = dr("CARUNVAN").ToString.Trim})
        End Sub
    End Class

    ''' <summary>Current-account voucher types (CARGENFISTIP).</summary>
    Public Class FrmCarFisTipList
        Inherits ObredexForms.FrmFisTipListe
        Public Sub New()
            ' The prefix CAR selects CARGENFISTIP and its CARGENFT columns in the master database.
            MyBase.New("CAR", "Cari Fiş Tipleri")
        End Sub
    End Class

    ''' <summary>The current-account card, opened on an existing account.</summary>
    Public Class FrmCariKart
        Inherits ObredexForms.FrmKart

        Public Enum PotType
            Eski = 1
        End Enum

        Public Sub New(ByVal _Modul As Obredex.Enums.Moduller, ByVal _Tip As PotType)
            ' Only the caption is set here; the record itself is read later by Eski_carkart.
            MyBase.New("Cari Kart")
        End Sub

        Public Sub Eski_carkart(ByVal kod As String)
            ' The code is bound as @P0 and also names the record, so code 120.01 gives the caption
            ' Cari Kart - 120.01, or the not-found message when no row has that code.
            Yukle("SELECT * FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=@P0", kod, kod)
        End Sub
    End Class
End Namespace
