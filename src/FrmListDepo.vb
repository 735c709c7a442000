''' <summary>
''' The warehouse list (DEPO) to pick a warehouse card from, searched by code and name. Both
''' constructors open it as a picker; the caller reads Result(0).DepKod.
''' </summary>
Public Class FrmListDepo
    Inherits ObredexForms.FrmListe

    Public Class IResult
        Public Property DepKod As String
        Public Property DepAdi As String
    End Class
    Public Result As New List(Of IResult)

    Public Sub New(Optional ByVal _FormDialog As Boolean = True)
        MyBase.New()
        InitializeComponent()
        Tablo = "DEPO"
        Alanlar = "DEPKOD, DEPADI, DEPYETADI, DEPTELEFON"
        AraIfade = "(DEPKOD + ' ' + ISNULL(DEPADI,''))"
        Sira = "DEPKOD"
    End Sub

    Protected Overrides Sub Sec(dr As DataRow)
        Result.Add(New IResult With {.DepKod = dr("DEPKOD").ToString.Trim, .DepAdi = dr("DEPADI").ToString.Trim})
    End Sub
End Class
