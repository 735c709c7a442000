Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexStokForms
    ''' <summary>Stock cards (STKKART) to pick from.</summary>
    Public Class FrmListStk
        Inherits ObredexForms.FrmListe

        Public Class IResult
            Public Property StkKod As String
            Public Property StkCinsi1 As String
        End Class
        Public Result As New List(Of IResult)

        Public Sub New(ByVal _FormDialog As Boolean)
            MyBase.New()
            Text = "Stok Kart Listesi"
            Tablo = "STKKART"
            Alanlar = "STKKOD, STKCINSI"
            AraIfade = "(STKKOD + ' ' + ISNULL(STKCINSI,''))"
            Sira = "STKKOD"
            Kolon("STKKOD", "Stok Kodu")
            Kolon("STKCINSI", "Stok Cinsi", 350)
        End Sub

        Protected Overrides Sub Sec(dr As DataRow)
            Result.Add(New IResult With {.StkKod = dr("STKKOD").ToString.Trim, .StkCinsi1 = dr("STKCINSI").ToString.Trim})
        End Sub
    End Class

    ''' <summary>
    ''' Stock voucher types (STKGENFISTIP). The three numbers filter the list: the voucher kind
    ''' STKGENFTTIP (1 entry, 2 exit; 0 every kind), the return flag STKGENFTIADE and the special
    ''' voucher flag STKGENFTOZELFIS (0 or 1; -1 either).
    ''' </summary>
    Public Class FrmStkFisTipList
        Inherits ObredexForms.FrmFisTipListe

        Private ReadOnly Tip, Iade, OzelFis As Integer

        Public Sub New()
            Me.New(0, -1, -1)
        End Sub

        Public Sub New(ByVal _Tip As Integer, ByVal _Iade As Integer, ByVal _OzelFis As Integer)
            MyBase.New("STK", "Stok Fiş Tipleri")
            Tip = _Tip : Iade = _Iade : OzelFis = _OzelFis
            Sart = "(@Tip = 0 OR STKGENFTTIP = @Tip) AND (@Iade = -1 OR ISNULL(STKGENFTIADE,0) = @Iade) AND (@OzelFis = -1 OR ISNULL(STKGENFTOZELFIS,0) = @OzelFis)"
        End Sub

        Protected Overrides Sub Hazirla(cmd As SqlCommand)
            MyBase.Hazirla(cmd)
            cmd.Parameters.AddWithValue("@Tip", Tip)
            cmd.Parameters.AddWithValue("@Iade", Iade)
            cmd.Parameters.AddWithValue("@OzelFis", OzelFis)
        End Sub
    End Class

    ''' <summary>The stock card, opened on an existing stock code.</summary>
    Public Class FrmStkKart
        Inherits ObredexForms.FrmKart

        Public Sub New()
            MyBase.New("Stok Kartı")
        End Sub

        Public Sub Eski_stok(ByVal kod As String)
            Yukle("SELECT * FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@P0", kod, kod)
        End Sub
    End Class
End Namespace
