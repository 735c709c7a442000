Namespace ObredexBankaForms
    ''' <summary>Bank accounts (BANKHESAP) to pick from.</summary>
    Public Class FrmListBankHesap
        Inherits ObredexForms.FrmListe

        ''' <summary>
        ''' One picked account: its code and name, each trimmed of leading and trailing spaces by
        ''' Sec.
        ''' </summary>
        Public Class IResult
            Public Property BanKod As String
            Public Property BanAdi As String
        End Class
        ''' <summary>
        ''' Starts empty and gains one entry each time Sec runs, that is, on a double-click or Enter
        ''' on a row; the caller reads it after the dialog returns OK.
        ''' </summary>
        Public Result As New List(Of IResult)

        Public Sub New(ByVal _FormDialog As Boolean)
            MyBase.New()
            Text = "Banka Hesap Listesi"
            Tablo = "BANKHESAP"
            Alanlar = "BANHESKOD, BANHESADI"
            ' The search text is matched anywhere in code and name joined by a space. ISNULL keeps
            ' an account without a name findable by its code, since adding a NULL would make the
            ' whole expression NULL.
            AraIfade = "(BANHESKOD + ' ' + ISNULL(BANHESADI,''))"
            Sira = "BANHESKOD"
            Kolon("BANHESKOD", "Hesap Kodu")
            Kolon("BANHESADI", "Hesap Adı", 350)
        End Sub

        Protected Overrides Sub Sec(dr As DataRow)
            Result.Add(New IResult With {.BanKod = dr("BANHESKOD").ToString.Trim, .BanAdi = dr("BANHESADI").ToString.Trim})
        End Sub
    End Class

    ''' <summary>Bank voucher types (BANGENFISTIP).</summary>
    Public Class FrmBankaFisTipList
        Inherits ObredexForms.FrmFisTipListe
        Public Sub New()
            ' The prefix BAN makes the base list query BANGENFTNO, BANGENFTKOD and
            ' BANGENFTACIKLAMA.
            MyBase.New("BAN", "Banka Fiş Tipleri")
        End Sub
    End Class
End Namespace
