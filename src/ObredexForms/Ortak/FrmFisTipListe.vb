Imports System.Data.SqlClient

Namespace ObredexForms
    ''' <summary>
    ''' The voucher-type lists of the modules: the master database's general voucher types of one
    ''' module (table PREFIXGENFISTIP, e.g. STKGENFISTIP), searched by code and description. The
    ''' picked type's number comes back as Result(0).FisTipNo.
    ''' </summary>
    Public Class FrmFisTipListe
        Inherits FrmListe

        Public Class IResult
            Public Property FisTipNo As Integer
            Public Property FisTipKod As String
            Public Property FisTipAdi As String
        End Class
        Public Result As New List(Of IResult)

        Protected Sub New(onEk As String, baslik As String)
            MyBase.New()
            Ana = True
            Tablo = onEk & "GENFISTIP"
            Alanlar = onEk & "GENFTNO AS FTNO, " & onEk & "GENFTKOD AS FTKOD, " & onEk & "GENFTACIKLAMA AS FTACIKLAMA"
            AraIfade = "(ISNULL(" & onEk & "GENFTKOD,'') + ' ' + ISNULL(" & onEk & "GENFTACIKLAMA,''))"
            Sira = onEk & "GENFTNO"
            Text = baslik
            Kolon("FTNO", "Fiş Tip No", 80)
            Kolon("FTKOD", "Fiş Tip Kodu", 120)
            Kolon("FTACIKLAMA", "Açıklama", 300)
        End Sub

        Protected Overrides Sub Sec(dr As DataRow)
            Result.Add(New IResult With {.FisTipNo = CInt(dr("FTNO")), .FisTipKod = dr("FTKOD").ToString.Trim, .FisTipAdi = dr("FTACIKLAMA").ToString.Trim})
        End Sub
    End Class
End Namespace
