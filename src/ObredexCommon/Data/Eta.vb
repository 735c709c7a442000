Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.Eta
    ''' <summary>Company log (SIRKETLOG) of the cards.</summary>
    Public Class Genel
        ''' <summary>
        ''' The command that every log write of this instance hands to Calistir and Yeni; it is set
        ''' once in the constructor and never replaced.
        ''' </summary>
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(cmd As SqlCommand)
            Me.Cmd = cmd
        End Sub

        ''' <summary>Writes the log row of a record: the first write sets SIRLOGILKTAR/SIRLOGILKKULKOD,
        ''' every write sets SIRLOGSONTAR/SIRLOGSONKULKOD.</summary>
        Public Sub SetSirketLog(modul As Moduller, kulKod As String, refNo As Integer, kytKodu As String, kytTipi As Global.ObredexCommon.Obredex.Enums.Eta.SirlogKytTipi, konu As Global.ObredexCommon.Obredex.Enums.Eta.SirlogKonu)
            ' Joining the company database name with "..SIRKETLOG" reaches the table in that
            ' database under its default schema.
            Dim tablo As String = Islemler.SirketName & "..SIRKETLOG"
            ' The count and the update both use this condition, and the insert writes the same
            ' five keys, so one log row stands for each combination of module, reference number,
            ' code, type and subject.
            Dim sart As String = " WHERE SIRLOGMODUL=@MODUL AND SIRLOGKYTREFNO=@REFNO AND SIRLOGKYTKODU=@KOD AND SIRLOGKYTTIPI=@TIP AND SIRLOGKONU=@KONU"
            Calistir(Cmd, Function()
                              Dim k = Yeni(Cmd, "SELECT COUNT(*) FROM " & tablo & " WITH(NOLOCK)" & sart)
                              k.Parameters.AddWithValue("@MODUL", CInt(modul))
                              k.Parameters.AddWithValue("@REFNO", refNo)
                              ' A missing code is stored and matched as empty text, because in SQL
                              ' an equality test with NULL matches no row.
                              k.Parameters.AddWithValue("@KOD", If(kytKodu, ""))
                              k.Parameters.AddWithValue("@TIP", CInt(kytTipi))
                              k.Parameters.AddWithValue("@KONU", CInt(konu))
                              ' @KUL and @TAR are not used by the count, but they are added now
                              ' because the same parameter set serves the UPDATE or INSERT after
                              ' CommandText is replaced.
                              k.Parameters.AddWithValue("@KUL", If(kulKod, ""))
                              k.Parameters.AddWithValue("@TAR", Date.Now)
                              ' When a row already exists, only the last date and user change, so
                              ' the first-write columns keep their original values.
                              If CInt(k.ExecuteScalar()) > 0 Then
                                  k.CommandText = "UPDATE " & tablo & " SET SIRLOGSONTAR=@TAR, SIRLOGSONKULKOD=@KUL" & sart
                              Else
                                  ' A new row gets the same time and user in both the first and
                                  ' the last columns.
                                  k.CommandText = "INSERT INTO " & tablo & " (SIRLOGMODUL,SIRLOGKYTREFNO,SIRLOGKYTKODU,SIRLOGKYTTIPI,SIRLOGKONU,SIRLOGILKTAR,SIRLOGILKKULKOD,SIRLOGSONTAR,SIRLOGSONKULKOD) VALUES (@MODUL,@REFNO,@KOD,@TIP,@KONU,@TAR,@KUL,@TAR,@KUL)"
                              End If
                              ' The lambda returns the affected-row count, and the Sub ignores
                              ' whatever Calistir passes back.
                              Return k.ExecuteNonQuery()
                          End Function)
        End Sub
    End Class

    ''' <summary>User-defined captions of a module's fields (BASLIKTAN: BASKONU 11 özel kod,
    ''' 12 açıklama, 13 detay, 14 temel; BASITEMNO 1-5; BASKOD the caption).</summary>
    Public Class Titles
        ''' <summary>
        ''' The values are the BASKONU codes of BASLIKTAN; Islem subtracts 10 from them to pick the
        ''' default caption.
        ''' </summary>
        Public Enum Type
            OzKod = 11
            Aciklama = 12
            Detay = 13
            Temel = 14
        End Enum

        ''' <summary>
        ''' Saha1 through Saha5 hold the captions of BASITEMNO 1 through 5, in that order.
        ''' </summary>
        Public Class IResult
            Public Property Saha1 As String
            Public Property Saha2 As String
            Public Property Saha3 As String
            Public Property Saha4 As String
            Public Property Saha5 As String
        End Class

        Private ReadOnly Cmd As SqlCommand
        Private ReadOnly Modul As Moduller

        Public Sub New(cmd As SqlCommand, modul As Moduller)
            Me.Cmd = cmd
            Me.Modul = modul
        End Sub

        ''' <summary>The five captions of a field group; undefined ones get the default caption.</summary>
        Public Function Islem(t As Type) As IResult
            ' Choose is 1-based, so OzKod (11) gives "Özel Kod" and Temel (14) gives "Bilgi". A
            ' value outside 11 to 14 makes Choose return Nothing, and ToString then throws.
            Dim ad As String = Choose(CInt(t) - 10, "Özel Kod", "Açıklama", "Detay", "Bilgi").ToString
            ' The array has indexes 0 to 5. Index 0 is left unused so that item numbers index the
            ' array directly.
            Dim s(5) As String
            ' The defaults, such as "Detay 1" through "Detay 5", are set before the read, so a
            ' missing row keeps its default.
            For i = 1 To 5 : s(i) = ad & " " & i : Next
            Calistir(Cmd, Function()
                              Dim k = Yeni(Cmd, "SELECT BASITEMNO, BASKOD FROM " & Islemler.SirketName & "..BASLIKTAN WITH(NOLOCK) WHERE BASMODUL=@MODUL AND BASKONU=@KONU ORDER BY BASITEMNO")
                              k.Parameters.AddWithValue("@MODUL", CInt(Modul))
                              k.Parameters.AddWithValue("@KONU", CInt(t))
                              Using dr = k.ExecuteReader()
                                  While dr.Read()
                                      Dim n As Integer = CInt(dr(0))
                                      Dim kod As String = dr(1).ToString.Trim
                                      ' Item numbers outside 1 to 5 and blank captions are
                                      ' skipped. If an item number repeats, the last row read
                                      ' wins.
                                      If n >= 1 AndAlso n <= 5 AndAlso kod <> "" Then s(n) = kod
                                  End While
                              End Using
                              ' The value is not used; it is there only because Calistir takes a
                              ' function.
                              Return 0
                          End Function)
            Return New IResult With {.Saha1 = s(1), .Saha2 = s(2), .Saha3 = s(3), .Saha4 = s(4), .Saha5 = s(5)}
        End Function
    End Class

    ''' <summary>Existence checks of company-database codes.</summary>
    Public Class Controls
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(cmd As SqlCommand)
            Me.Cmd = cmd
        End Sub

        ''' <summary>
        ''' Each public check only names a table and its key column for Var.
        ''' </summary>
        Public Function Stok(kod As String) As Boolean
            Return Var("STKKART", "STKKOD", kod)
        End Function

        Public Function StokGrup(kod As String) As Boolean
            Return Var("STKGRUP", "STKGRPKOD", kod)
        End Function

        Public Function Hizmet(kod As String) As Boolean
            Return Var("HIZMET", "HIZKOD", kod)
        End Function

        Public Function Depo(kod As String) As Boolean
            Return Var("DEPO", "DEPKOD", kod)
        End Function

        Private Function Var(tablo As String, alan As String, kod As String) As Boolean
            Return Calistir(Cmd, Function()
                                     ' The table and column come from the wrappers' fixed strings,
                                     ' and only the code is sent as a parameter.
                                     Dim k = Yeni(Cmd, "SELECT COUNT(*) FROM " & Islemler.SirketName & ".." & tablo & " WITH(NOLOCK) WHERE " & alan & "=@KOD")
                                     ' Nothing becomes empty text, and the code is trimmed before
                                     ' the lookup.
                                     k.Parameters.AddWithValue("@KOD", If(kod, "").Trim)
                                     ' Any number of matching rows counts as present.
                                     Return CInt(k.ExecuteScalar()) > 0
                                 End Function)
        End Function
    End Class
End Namespace
