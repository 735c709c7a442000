Namespace ObredexKasaForms
    ''' <summary>Cash registers (KASAKART) to pick from; this list's search box is named txtarama.</summary>
    Public Class FrmListKasaKart
        Inherits ObredexForms.FrmListe

        Public Class IResult
            Public Property KasKod As String
            Public Property KasAdi As String
        End Class
        ''' <summary>
        ''' Starts empty; Sec appends the picked register on a double-click or Enter.
        ''' </summary>
        Public Result As New List(Of IResult)

        Public Sub New(ByVal _FormDialog As Boolean)
            MyBase.New()
            Text = "Kasa Kart Listesi"
            Tablo = "KASAKART"
            Alanlar = "KASKOD, KASADI"
            ' Typing 01*MERKEZ searches for %01%MERKEZ% in the code and name joined by a space;
            ' empty text lists every register.
            AraIfade = "(KASKOD + ' ' + ISNULL(KASADI,''))"
            Sira = "KASKOD"
            Kolon("KASKOD", "Kasa Kodu")
            Kolon("KASADI", "Kasa Adı", 350)
        End Sub

        ''' <summary>
        ''' Exposes the base list's protected search box to callers. Setting its Text raises
        ''' TextChanged, which queries the list again, so a caller can preset a search before the
        ''' dialog is shown.
        ''' </summary>
        Public ReadOnly Property txtarama As DevExpress.XtraEditors.ButtonEdit
            Get
                Return txtAra
            End Get
        End Property

        Protected Overrides Sub Sec(dr As DataRow)
            ' Both values are trimmed; a register without a name gives an empty KasAdi.
            Result.Add(New IResult With {.KasKod = dr("KASKOD").ToString.Trim, .KasAdi = dr("KASADI").ToString.Trim})
        End Sub
    End Class

    ''' <summary>Cash voucher types (KASGENFISTIP).</summary>
    Public Class FrmKasaFisTipList
        Inherits ObredexForms.FrmFisTipListe
        Public Sub New()
            ' The prefix KAS selects KASGENFISTIP and its KASGENFT columns.
            MyBase.New("KAS", "Kasa Fiş Tipleri")
        End Sub
    End Class
End Namespace
