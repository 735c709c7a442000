Imports ObredexCommon

Namespace ObredexMacTeklif
    ''' <summary>The quotation (TMACTEKFIS), opened on an existing quotation's reference number.</summary>
    Public Class FrmTeklif
        Inherits ObredexForms.FrmKart

        Public Sub New()
            MyBase.New("Teklif")
        End Sub

        Public Sub Eski(ByVal refNo As Integer)
            Yukle("SELECT * FROM " & Islemler.SirketName & "..TMACTEKFIS WITH(NOLOCK) WHERE TEKFISREFNO=@P0", "Ref. No " & refNo, refNo)
        End Sub
    End Class
End Namespace

Namespace ObredexCrmForms
    ''' <summary>
    ''' A CRM activity (TEKAKT) of a quotation or order, opened from a notification: the activity
    ''' with the record's reference and line number, or, for a record without a reference number,
    ''' the activity of the account code.
    ''' </summary>
    Public Class FrmAktivite
        Inherits ObredexForms.FrmKart

        Public Sub New(ByVal _RefNo As Integer, ByVal _Kod As String, ByVal _Modul As Obredex.Enums.Moduller)
            MyBase.New("Aktivite")
        End Sub

        Public Sub Eski_teklifduz_activite(ByVal modul As Obredex.Enums.Moduller, ByVal refNo As Integer, ByVal siraNo As Integer, ByVal kod As String)
            If refNo <> 0 Then
                Yukle("SELECT * FROM " & Islemler.SirketName & "..TEKAKT WITH(NOLOCK) WHERE TEKAKTREFNO=@P0 AND TEKAKTSIRANO=@P1", modul.ToString & " Ref. No " & refNo & " / " & siraNo, refNo, siraNo)
            Else
                Yukle("SELECT * FROM " & Islemler.SirketName & "..TEKAKT WITH(NOLOCK) WHERE TEKAKTKOD=@P0 AND TEKAKTSIRANO=@P1", modul.ToString & " " & kod & " / " & siraNo, kod, siraNo)
            End If
        End Sub
    End Class
End Namespace

Namespace ObredexSatinAlmaForms
    ''' <summary>The purchase request (SATTALEP), opened on an existing request's reference number.</summary>
    Public Class FrmSatTalepGiris
        Inherits ObredexForms.FrmKart

        Public Sub New()
            MyBase.New("Satın Alma Talebi")
        End Sub

        Public Sub EskiSatinAlmaTalep(ByVal refNo As Integer)
            Yukle("SELECT * FROM " & Islemler.SirketName & "..SATTALEP WITH(NOLOCK) WHERE TALREFNO=@P0", "Ref. No " & refNo, refNo)
        End Sub
    End Class
End Namespace
