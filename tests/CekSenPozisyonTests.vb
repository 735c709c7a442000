Imports AllaRex
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

Public Class CekSenPozisyonTests
    Inherits EkranTesti

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts without the ZQ positions
    ''' left by earlier runs.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM CSNPOZTIP WHERE CSNPOZKOD LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub KaydetYenidenAcListedeSecilir()
        Dim f = Oturum.Ac("FrmTanimCekSenPozisyon")
        Dim gv = Uye(Of GridView)(f, "GridView1")
        ' This is the first row whose code cell is blank after trimming, or -1 when the grid shows
        ' none.
        Dim i = BosSatir(gv, "CSNPOZKOD")
        HucreYaz(gv, i, "CSNPOZKOD", "ZQCS1")
        HucreYaz(gv, i, "CSNPOZACIKLAMA", "ZQ Portföy")
        ' Choice cells are typed as number-dash-text and the row stores the leading number:
        ' 2-Çıkış, 2-Senet, 1-Müşteri and 3-Kara Liste Takibi give 2, 2, 1 and 3.
        HucreYaz(gv, i, "CSNPOZGCTIP", "2-Çıkış")
        HucreYaz(gv, i, "CSNPOZCSTIP", "2-Senet")
        HucreYaz(gv, i, "CSNPOZMFTIP", "1-Müşteri")
        HucreYaz(gv, i, "CSNPOZKAPAFLAG", "3-Kara Liste Takibi")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BarButtonItem1")))
        Dim dt = Vt.Tablo("SELECT CSNPOZACIKLAMA, CSNPOZGCTIP, CSNPOZCSTIP, CSNPOZMFTIP, CSNPOZKAPAFLAG FROM CSNPOZTIP WHERE CSNPOZKOD='ZQCS1'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ZQ Portföy", dt.Rows(0)(0))
        Assert.Equal({2, 2, 1, 3}, {CInt(dt.Rows(0)(1)), CInt(dt.Rows(0)(2)), CInt(dt.Rows(0)(3)), CInt(dt.Rows(0)(4))})

        ' a second save keeps one row per position (the old rows are replaced)
        Kapat(f)
        ' Saving the reopened screen unchanged must still leave one ZQCS1 row, not a second copy.
        f = Oturum.Ac("FrmTanimCekSenPozisyon")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "BarButtonItem1")))
        Assert.Equal(1, Vt.Say("CSNPOZTIP", "CSNPOZKOD='ZQCS1'"))

        Dim l = Oturum.Ac("FrmListCekSen")
        Ekran.Yaz(Uye(Of Control)(l, "txtAra"), "ZQCS1")
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
        ' The double-click picks the row the search left; CsnTip 2 and CsnMfTip 1 are the
        ' CSNPOZCSTIP and CSNPOZMFTIP saved above.
        Dim r = CType(l, FrmListCekSen).Result
        Assert.Equal("ZQCS1", r(0).CsnPozKod)
        Assert.Equal(2, r(0).CsnTip)
        Assert.Equal(1, r(0).CsnMfTip)
    End Sub

    Private Shared Sub Kapat(f As Form)
        Ekran.Kapat(f)
        ' Closing may ask about unsaved changes, so a message box is awaited for one second and
        ' answered Yes only if it appears.
        If Ekran.MesajBekle(1) IsNot Nothing Then Ekran.Cevapla("Yes")
    End Sub

    <Theory>
    <InlineData("CSNPOZKOD", 41, "Pozisyon Kodu Maximum 40 Karakter Olmalı...")>
    <InlineData("CSNPOZACIKLAMA", 81, "Açıklama Maximum 80 Karakter Olmalı...")>
    <InlineData("CSNPOZOZKOD", 11, "Özel Kod Maximum 10 Karakter Olmalı...")>
    <InlineData("CSNPOZMUHKODU", 41, "Muhasebe Hesap Kodu Maximum 40 Karakter Olmalı...")>
    <InlineData("CSNPOZGRUPKOD", 41, "Grup Pozisyon Kodu Maximum 40 Karakter Olmalı...")>
    Public Sub UzunAlanKaydedilmez(alan As String, uzunluk As Integer, ileti As String)
        Vt.Yap("INSERT INTO CSNPOZTIP (CSNPOZKOD, CSNPOZACIKLAMA) VALUES ('ZQCS9', 'Eski')")
        Dim f = Oturum.Ac("FrmTanimCekSenPozisyon")
        Dim gv = Uye(Of GridView)(f, "GridView1")
        Dim i = BosSatir(gv, "CSNPOZKOD")
        HucreYaz(gv, i, "CSNPOZKOD", "ZQCS2")
        ' "ZQ" plus uzunluk minus 2 X's is exactly uzunluk characters, one over the limit (41 for
        ' a 40-character field); for CSNPOZKOD it replaces the ZQCS2 just typed.
        HucreYaz(gv, i, alan, "ZQ" & New String("X"c, uzunluk - 2))
        Ekran.Tikla(Uye(Of Object)(f, "BarButtonItem1"))
        ' Yes answers the save question; the refusal message that follows is closed with OK and
        ' its text compared.
        Ekran.Cevapla("Yes")
        Assert.Equal(ileti, Ekran.Cevapla("OK"))
        Assert.Equal(0, Vt.Say("CSNPOZTIP", "CSNPOZKOD='ZQCS2'"))
        Assert.Equal(1, Vt.Say("CSNPOZTIP", "CSNPOZKOD='ZQCS9'"))
    End Sub
End Class
