Imports AllaRex
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimTasiyici (carrier card, master TASKART) and its list FrmListTasiyici.</summary>
Public Class TasiyiciTests
    Inherits EkranTesti

    ''' <summary>
    ''' Runs the cleanup before the test too, so ZQW1 rows left by an earlier run cannot meet a new
    ''' insert or the "Kart Bulundu" question.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' The ZQW1 prefix covers every code these tests use (ZQW1A, B, C, Y).
        Vt.Yap("DELETE FROM ERPMASTER..TASKART WHERE TASKOD LIKE 'ZQW1%'")
    End Sub

    Private Shared Sub Tasiyici(kod As String, unvan As String)
        ' Inserts a card straight into the table, bypassing the form's checks. Only the code and
        ' title vary; the other columns get fixed values.
        Vt.Yap("INSERT INTO ERPMASTER..TASKART (TASKOD, TASUNVAN, TASYETKILI, TASVERDAIREKOD, TASVERDAIREADI, TASVERHESNO, TASTCKIMLIKNO, TASCALFLAG, TASEKCHAR1) VALUES (@p0, @p1, 'Y', 'V', 'Vergi', '111', '222', 1, 'EK')", kod, unvan)
    End Sub

    ''' <summary>Focuses the grid row of a code and double-clicks it, as a user picks it.</summary>
    Private Shared Sub Sec(l As Form, kod As String)
        Dim v = Uye(Of GridView)(l, "GridView1")
        ' Matches the row on the trimmed TASKOD text. First throws if the code is not listed.
        Ekran.Calistir(Sub() v.FocusedRowHandle = Enumerable.Range(0, v.DataRowCount).First(Function(i) v.GetRowCellValue(i, "TASKOD").ToString.Trim = kod))
        Ekran.CiftTikla(Uye(Of Control)(l, "GridControl1"))
    End Sub

    <Fact>
    Public Sub YeniTasiyiciKaydedilirVeListedenAcilir()
        Dim f = Oturum.Ac("FrmTanimTasiyici")
        ' AlanlaraYaz takes field name and value pairs.
        Ekran.AlanlaraYaz(f, "txtTasKod", "ZQW1A", "txtTasUnvan2", "Hızlı Nakliyat", "txtTasYetkili", "Mehmet", "txtTasVergiKod", "034",
            "txtTasVergiDaireAdi", "Beşiktaş", "txtTasVergiHesNo", "1234567890", "txtTasTcNo", "11111111111", "txtTasOzKod3", "OZ")
        ' Index 1 of the active combo is stored as TASCALFLAG 1 and shows as "Pasif" after the
        ' card is reloaded.
        Ekran.Yap(Sub() Uye(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "cmbTasAktif").SelectedIndex = 1)
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydetYeni"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Dim r = Vt.Tablo("SELECT * FROM ERPMASTER..TASKART WHERE TASKOD='ZQW1A'").Rows(0)
        Assert.Equal("Hızlı Nakliyat", r("TASUNVAN2"))
        Assert.Equal("OZ", r("TASOZKOD3"))
        Assert.Equal(1, CInt(r("TASCALFLAG")))
        ' After Kaydet Yeni the card is cleared, so the code box is empty.
        Assert.Equal("", Ekran.AlanMetni(f, "txtTasKod"))

        Ekran.Tikla(Uye(Of Object)(f, "btnListe"))
        ' The list is opened from the card, and picking a row loads it back into the same form f.
        Sec(Ekran.FormBekle(Of FrmListTasiyici)(), "ZQW1A")
        Assert.Equal("ZQW1A", Ekran.AlanMetni(f, "txtTasKod"))
        Assert.Equal("Beşiktaş", Ekran.AlanMetni(f, "txtTasVergiDaireAdi"))
        Assert.Equal("Pasif", Ekran.AlanMetni(f, "cmbTasAktif"))
        ' Leaving the code box (the focus is still there) offers to open the card again.
        Ekran.AlanlaraYaz(f, "txtTasAcik1", "Güncel")
        ' Typing into another field moves the focus out of the code box. Because the code exists,
        ' the card offers to open again, and the answer is Yes.
        Assert.Contains("Kart Bulundu", Ekran.Cevapla("Yes"))
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal("Güncel", Vt.Deger("SELECT TASACK1 FROM ERPMASTER..TASKART WHERE TASKOD='ZQW1A'"))
        ' The second save updated the card rather than adding one: exactly one row.
        Assert.Equal(1, Vt.Say("ERPMASTER..TASKART", "TASKOD='ZQW1A'"))
    End Sub

    <Fact>
    Public Sub KaydetUyarilari()
        Dim f = Oturum.Ac("FrmTanimTasiyici")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Contains("Taşıyıcı Kodunu", Ekran.Cevapla("OK"))
        Ekran.AlanlaraYaz(f, "txtTasKod", "ZQW1B")
        ' Each step fills the field the previous message asked for, then saves and expects the
        ' next message. The first step fills nothing because the code was typed just before. The
        ' order is title, authorised person, tax code, tax account number, tax office name, TC
        ' number.
        For Each adim In {({"", "Ünvanı"}), ({"txtTasUnvan3", "Yetkilisini"}), ({"txtTasYetkili3", "Vergi Kodunu"}), ({"txtTasVergiKod", "Vergi Hesap No"}),
                          ({"txtTasVergiHesNo", "Vergi Dairesi Adını"}), ({"txtTasVergiDaireAdi", "TC No"})}
            If adim(0) <> "" Then Ekran.AlanlaraYaz(f, adim(0), "X")
            Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
            Assert.Contains(adim(1), Ekran.Cevapla("OK"))
        Next
        ' Every refusal wrote nothing.
        Assert.Equal(0, Vt.Say("ERPMASTER..TASKART", "TASKOD='ZQW1B'"))
    End Sub

    <Fact>
    Public Sub ListedenAcilanTasiyiciSilinir()
        Tasiyici("ZQW1C", "Silinecek Taşıyıcı")
        Dim l = Oturum.Ac("FrmListTasiyici")
        Sec(l, "ZQW1C")
        ' A double-click on the list row opens the card form.
        Dim f = Ekran.FormBekle(Of FrmTanimTasiyici)()
        Assert.Equal("Silinecek Taşıyıcı", Ekran.AlanMetni(f, "txtTasUnvan"))
        Ekran.Tikla(Uye(Of Object)(f, "btnSil"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal(0, Vt.Say("ERPMASTER..TASKART", "TASKOD='ZQW1C'"))
        ' After the delete, the card is cleared.
        Assert.Equal("", Ekran.AlanMetni(f, "txtTasUnvan"))
    End Sub

    ' Job: Yeni on the carrier list opens a blank carrier card.
    <Fact>
    Public Sub ListeYeniBosKartAcar()
        Dim l = Oturum.Ac("FrmListTasiyici")
        Ekran.Tikla(Uye(Of Object)(l, "btnYeni"))
        Dim f = Ekran.FormBekle(Of FrmTanimTasiyici)()
        Assert.NotNull(f)
        ' Opened from the list, the card is a modal dialog.
        Assert.True(Ekran.Al(Function() f.Modal))
        Assert.Equal({"", ""}, {Ekran.AlanMetni(f, "txtTasKod"), Ekran.AlanMetni(f, "txtTasUnvan")})
    End Sub

    ' Job: New on an unsaved carrier card asks first: No keeps the typing, Yes clears the card.
    <Fact>
    Public Sub YeniKaydedilmemisKartiSorar()
        Dim f = Oturum.Ac("FrmTanimTasiyici")
        Ekran.AlanlaraYaz(f, "txtTasKod", "ZQW1Y", "txtTasUnvan", "Yarım")
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        ' No keeps the typed values on the card.
        Assert.Contains("Yeni kayda geçilsin mi?", Ekran.Cevapla("No"))
        Assert.Equal("Yarım", Ekran.AlanMetni(f, "txtTasUnvan"))
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        Ekran.Cevapla("Yes")
        Assert.Equal({"", ""}, {Ekran.AlanMetni(f, "txtTasKod"), Ekran.AlanMetni(f, "txtTasUnvan")})
    End Sub
End Class
