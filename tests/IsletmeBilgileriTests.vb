Imports AllaRex
Imports DevExpress.XtraEditors
Imports Xunit

''' <summary>FrmIsletmeBilgileri: business, e-signature and "other" details kept as TSABITLER rows of module 25.</summary>
Public Class IsletmeBilgileriTests
    Inherits EkranTesti

    ''' <summary>
    ''' Cleanup runs before every fact.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    ''' <summary>
    ''' Only subjects 100 to 200 of module 25 are deleted. Every subject read by this test (100,
    ''' 127, 145, 146, 147, 159) lies in that range.
    ''' </summary>
    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM TSABITLER WHERE SABITMODUL=25 AND SABITKONU>=100 AND SABITKONU<=200")
    End Sub

    ''' <summary>
    ''' Reads the text value stored for one subject of module 25. The test expects title under 100,
    ''' Mersis number under 146, head workplace under 147, identity-type index under 127,
    ''' e-signature name under 145 and other-country under 159.
    ''' </summary>
    Private Shared Function Sabit(konu As Integer) As Object
        Return Vt.Deger("SELECT SABITSTR FROM TSABITLER WHERE SABITMODUL=25 AND SABITKONU=@p0", konu)
    End Function

    <Fact>
    Public Sub BilgilerKaydedilirVeYenidenAcincaGorunur()
        Dim f = Oturum.Ac("FrmIsletmeBilgileri")
        For Each alan In {({"txtIsletmeUnvan", "ZQ Ticaret"}), ({"txtIsletmeMersisNo", "0123"}), ({"BtnEditMerkezIsyeri", "ZQMRK"}),
                          ({"txtEImzaAdi", "Zeynep"}), ({"txtDigerUlke", "Türkiye"})}
            Ekran.Yaz(Uye(Of Control)(f, alan(0)), alan(1))
        Next
        ' Radio index 1 is stored as the text "1" under subject 127 and is restored as index 1 on
        ' reopen.
        Ekran.Yap(Sub() Uye(Of RadioGroup)(f, "RadioEImzaKimlikTur").SelectedIndex = 1)

        ' "No" to the question keeps the table as it was.
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("No")
        Assert.Equal(0, Vt.Say("TSABITLER", "SABITMODUL=25"))

        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        ' One save writes 60 rows for module 25, all with an empty user code. The second save
        ' keeps the count at 60.
        Assert.Equal(60, Vt.Say("TSABITLER", "SABITMODUL=25 AND SABITKULKOD=''"))
        Assert.Equal("ZQ Ticaret", Sabit(100))
        Assert.Equal("0123", Sabit(146))
        Assert.Equal("ZQMRK", Sabit(147))
        Assert.Equal("1", Sabit(127))
        Assert.Equal("Zeynep", Sabit(145))
        Assert.Equal("Türkiye", Sabit(159))
        Ekran.Kapat(f)

        f = Oturum.Ac("FrmIsletmeBilgileri")
        Assert.Equal("ZQ Ticaret", Ekran.Al(Function() Uye(Of Control)(f, "txtIsletmeUnvan").Text))
        Assert.Equal("ZQMRK", Ekran.Al(Function() Uye(Of Control)(f, "BtnEditMerkezIsyeri").Text))
        Assert.Equal("Türkiye", Ekran.Al(Function() Uye(Of Control)(f, "txtDigerUlke").Text))
        Assert.Equal(1, Ekran.Al(Function() Uye(Of RadioGroup)(f, "RadioEImzaKimlikTur").SelectedIndex))

        ' A second save replaces the rows rather than adding to them.
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal(60, Vt.Say("TSABITLER", "SABITMODUL=25"))

        ' A save that fails on an over-long text keeps the stored details.
        Ekran.Yaz(Uye(Of Control)(f, "txtDigerUlke"), New String("x"c, 251))
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Assert.Contains("truncated", Ekran.Cevapla("OK"))
        Assert.Equal(60, Vt.Say("TSABITLER", "SABITMODUL=25"))
        Assert.Equal("Türkiye", Sabit(159))
    End Sub
End Class
