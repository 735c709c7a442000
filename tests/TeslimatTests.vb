Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimTeslimat and FrmOdemeTan: one editor over a list; new, edit (double-click), delete.</summary>
Public Class TeslimatTests
    Inherits EkranTesti

    ''' <summary>
    ''' Cleans up before the test as well, so leftover ZQ rows cannot make SatirBul find a stale
    ''' row.
    ''' </summary>
    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' Delivery rows are matched by code.
        Vt.Yap("DELETE FROM TTANTESLIMAT WHERE TESLIMATKOD LIKE 'ZQ%'")
        ' Payment rows are matched by description, the only column these tests insert.
        Vt.Yap("DELETE FROM TTANODEME WHERE ODEMEACIKLAMA LIKE 'ZQ%'")
    End Sub

    ''' <summary>Focuses the list row with the value and double-clicks it.</summary>
    Private Shared Sub SatirAc(f As Form, gorunum As String, alan As String, deger As String)
        Dim gv = Uye(Of GridView)(f, gorunum)
        ' SatirBul gives the row index, or a negative value when the row is absent. The assert
        ' message names the missing value.
        Dim i = SatirBul(gv, alan, deger)
        Assert.True(i >= 0, deger & " listede yok")
        Ekran.Calistir(Sub() gv.FocusedRowHandle = i)
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1"))
    End Sub

    <Fact>
    Public Sub TeslimatYeniKayitYenidenAcildigindaListede()
        Dim f = Oturum.Ac("FrmTanimTeslimat")
        ' Only the code and the description are typed; no id is given.
        Ekran.Yaz(Uye(Of Control)(f, "txtaciklamaKod"), "ZQT1")
        Ekran.Yaz(Uye(Of Control)(f, "txtaciklama2"), "ZQ Kapıda")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "btnKaydet")))
        ' The saved text is read back by the code typed on the screen.
        Assert.Equal("ZQ Kapıda", Vt.Deger("SELECT TESLIMATACIKLAMA FROM TTANTESLIMAT WHERE TESLIMATKOD='ZQT1'"))
        ' A second instance of the screen reads the table again, so the new row must come from the
        ' database.
        Dim g = Oturum.Ac("FrmTanimTeslimat")
        Assert.True(SatirBul(Uye(Of GridView)(g, "GridViewTeslimatSekli"), "TESLIMATKOD", "ZQT1") >= 0)
    End Sub

    <Fact>
    Public Sub TeslimatDuzeltVeSil()
        Vt.Yap("INSERT INTO TTANTESLIMAT (TESLIMATKOD, TESLIMATACIKLAMA) VALUES ('ZQT2', 'Eski')")
        ' Captures the id before the edit, so the later checks find the same row after its
        ' description changes.
        Dim id = Vt.Deger("SELECT TESLIMID FROM TTANTESLIMAT WHERE TESLIMATKOD='ZQT2'")
        Dim f = Oturum.Ac("FrmTanimTeslimat")
        SatirAc(f, "GridViewTeslimatSekli", "TESLIMATKOD", "ZQT2")
        Assert.Equal("Eski", Ekran.Al(Function() Uye(Of Control)(f, "txtaciklama2").Text))
        Ekran.Yaz(Uye(Of Control)(f, "txtaciklama2"), "Yeni")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "btnKaydet")))
        ' Looks up by id: the save updated that row.
        Assert.Equal("Yeni", Vt.Deger("SELECT TESLIMATACIKLAMA FROM TTANTESLIMAT WHERE TESLIMID=@p0", id))
        ' Still exactly one row with the code, so the save did not insert a copy.
        Assert.Equal(1, Vt.Say("TTANTESLIMAT", "TESLIMATKOD='ZQT2'"))

        ' The saved row is opened again before deleting it with btnSil.
        SatirAc(f, "GridViewTeslimatSekli", "TESLIMATKOD", "ZQT2")
        Assert.Equal("Kayıt silindi.", KaydetEvet(Uye(Of Object)(f, "btnSil")))
        Assert.Equal(0, Vt.Say("TTANTESLIMAT", "TESLIMATKOD='ZQT2'"))
    End Sub

    <Fact>
    Public Sub TeslimatKodsuzKaydedilmez()
        Dim f = Oturum.Ac("FrmTanimTeslimat")
        ' Only the description is typed; the code box stays empty.
        Ekran.Yaz(Uye(Of Control)(f, "txtaciklama2"), "ZQ Kodsuz")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        ' With the code box empty, the save refuses with this message.
        Assert.Equal("Lütfen Gönderi Tipi Açıklaması Giriniz ...", Ekran.Cevapla("OK"))
        Assert.Equal(0, Vt.Say("TTANTESLIMAT", "TESLIMATACIKLAMA='ZQ Kodsuz'"))
    End Sub

    <Fact>
    Public Sub OdemeYeniKayitYenidenAcildigindaListede()
        Dim f = Oturum.Ac("FrmOdemeTan")
        Ekran.Yaz(Uye(Of Control)(f, "txtaciklama"), "ZQ Havale")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "btnKaydet")))
        Assert.Equal(1, Vt.Say("TTANODEME", "ODEMEACIKLAMA='ZQ Havale'"))
        Dim g = Oturum.Ac("FrmOdemeTan")
        Assert.True(SatirBul(Uye(Of GridView)(g, "GridViewOdemeSekli"), "ODEMEACIKLAMA", "ZQ Havale") >= 0)
    End Sub

    <Fact>
    Public Sub OdemeDuzeltVeSil()
        Vt.Yap("INSERT INTO TTANODEME (ODEMEACIKLAMA) VALUES ('ZQ Eski')")
        ' Id of the seeded payment row, used to prove the edit and the delete act on it.
        Dim id = Vt.Deger("SELECT ODEMEID FROM TTANODEME WHERE ODEMEACIKLAMA='ZQ Eski'")
        Dim f = Oturum.Ac("FrmOdemeTan")
        SatirAc(f, "GridViewOdemeSekli", "ODEMEACIKLAMA", "ZQ Eski")
        Ekran.Yaz(Uye(Of Control)(f, "txtaciklama"), "ZQ Yeni")
        Assert.Equal("Kayıt başarıyla kaydedildi.", KaydetEvet(Uye(Of Object)(f, "btnKaydet")))
        Assert.Equal("ZQ Yeni", Vt.Deger("SELECT ODEMEACIKLAMA FROM TTANODEME WHERE ODEMEID=@p0", id))

        ' The row is now found by its new description.
        SatirAc(f, "GridViewOdemeSekli", "ODEMEACIKLAMA", "ZQ Yeni")
        Assert.Equal("Kayıt silindi.", KaydetEvet(Uye(Of Object)(f, "btnSil")))
        ' Counts by the captured id, since the description no longer exists in the table.
        Assert.Equal(0, Vt.Say("TTANODEME", "ODEMEID=@p0", {id}))
    End Sub

    <Fact>
    Public Sub OdemeAciklamasizKaydedilmez()
        Dim f = Oturum.Ac("FrmOdemeTan")
        ' Counts the whole table, because an empty save has no description to filter by. An equal
        ' count afterwards shows nothing was written.
        Dim once = Vt.Say("TTANODEME")
        Ekran.Tikla(Uye(Of Object)(f, "btnKaydet"))
        Assert.Equal("Lütfen Ödeme Şekli Açıklaması Giriniz ...", Ekran.Cevapla("OK"))
        Assert.Equal(once, Vt.Say("TTANODEME"))
    End Sub

    ' Job: New on the delivery and payment editors asks first: No keeps the loaded record, Yes clears the editor.
    <Theory>
    <InlineData("FrmTanimTeslimat", "GridViewTeslimatSekli", "TESLIMATKOD", "txtaciklamaKod")>
    <InlineData("FrmOdemeTan", "GridViewOdemeSekli", "ODEMEACIKLAMA", "txtaciklama")>
    Public Sub YeniSorupEditoruTemizler(ekranAdi As String, gorunum As String, alan As String, editor As String)
        ' Both tables are seeded with ZQT9, so the same theory row works for either screen.
        ' Temizle removes the delivery row by code and the payment row by description.
        Vt.Yap("INSERT INTO TTANTESLIMAT (TESLIMATKOD, TESLIMATACIKLAMA) VALUES ('ZQT9', 'Açık')")
        Vt.Yap("INSERT INTO TTANODEME (ODEMEACIKLAMA) VALUES ('ZQT9')")
        Dim f = Oturum.Ac(ekranAdi)
        ' Loads ZQT9 into the editor, which makes New ask before clearing.
        SatirAc(f, gorunum, alan, "ZQT9")
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yeni kayda geçilsin mi?", Ekran.Cevapla("No"))
        ' After No, the editor still shows the loaded value.
        Assert.Equal("ZQT9", Ekran.AlanMetni(f, editor))
        Ekran.Tikla(Uye(Of Object)(f, "btnYeni"))
        Ekran.Cevapla("Yes")
        ' After Yes, both the editor and its id box are empty.
        Assert.Equal({"", ""}, {Ekran.AlanMetni(f, editor), Ekran.AlanMetni(f, "txtId")})
    End Sub
End Class

''' <summary>
''' Tests the delivery type screen over OBREDEX_TESLIMAT, whose type is saved in TESGCFLAG.
''' </summary>
Public Class TeslimatTipTests
    Inherits EkranTesti

    Public Sub New()
        Temizle()
    End Sub

    Protected Overrides Sub Temizle()
        ' Test rows are marked by a ZQ description.
        Vt.Yap("DELETE FROM OBREDEX_TESLIMAT WHERE TESACIKLAMA LIKE 'ZQ%'")
    End Sub

    <Fact>
    Public Sub YeniKayitVeDuzelt()
        Dim f = Oturum.Ac("FrmTanimTeslimatTip")
        Ekran.Yaz(Uye(Of Control)(f, "txtAciklama"), "ZQ Fabrika Teslim")
        ' Satış is saved as TESGCFLAG 2, as the check below shows; Alış is saved as 1.
        Ekran.Yaz(Uye(Of Control)(f, "txtGcFlag"), "Satış")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        Ekran.Cevapla("Yes")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal(2, CInt(Vt.Deger("SELECT TESGCFLAG FROM OBREDEX_TESLIMAT WHERE TESACIKLAMA='ZQ Fabrika Teslim'")))

        ' a double-click on the row brings it back into the editor; a save updates the same row
        Dim gv = Uye(Of GridView)(f, "GridView1")
        Dim i = SatirBul(gv, "TESACIKLAMA", "ZQ Fabrika Teslim")
        Ekran.Calistir(Sub() gv.FocusedRowHandle = i)
        ' The double-click loads the focused row into the editor.
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1"))
        Assert.Equal("Satış", Ekran.Al(Function() Uye(Of Control)(f, "txtGcFlag").Text))
        Ekran.Yaz(Uye(Of Control)(f, "txtAciklama"), "ZQ Depo Teslim")
        Ekran.Yaz(Uye(Of Control)(f, "txtGcFlag"), "Alış")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        Ekran.Cevapla("Yes")
        Ekran.Cevapla("OK")
        ' The old description is gone and the new one is present, so the save updated the loaded
        ' row instead of inserting another.
        Assert.Equal(0, Vt.Say("OBREDEX_TESLIMAT", "TESACIKLAMA='ZQ Fabrika Teslim'"))
        Assert.Equal(1, CInt(Vt.Deger("SELECT TESGCFLAG FROM OBREDEX_TESLIMAT WHERE TESACIKLAMA='ZQ Depo Teslim'")))
    End Sub

    <Fact>
    Public Sub AciklamaVeTipIstenir()
        Dim f = Oturum.Ac("FrmTanimTeslimatTip")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        ' With an empty editor the description is asked for first; the type is asked for only
        ' after a description is given.
        Assert.Equal("Lütfen Açıklama Giriniz ...", Ekran.Cevapla("OK"))
        Ekran.Yaz(Uye(Of Control)(f, "txtAciklama"), "ZQ Tipsiz")
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton1"))
        Assert.Equal("Lütfen Alış / Satış Tipi Seçiniz ...", Ekran.Cevapla("OK"))
        ' Neither refusal wrote a row.
        Assert.Equal(0, Vt.Say("OBREDEX_TESLIMAT", "TESACIKLAMA='ZQ Tipsiz'"))
    End Sub

    ' Job: Yeni clears a record brought into the editor (its id, its text) and sets the type back to Alış.
    <Fact>
    Public Sub YeniEditoruTemizler()
        ' Seeded with TESGCFLAG 2, which the editor shows as Satış.
        Vt.Yap("INSERT INTO OBREDEX_TESLIMAT (TESGCFLAG, TESACIKLAMA) VALUES (2, 'ZQ Yüklenen')")
        Dim f = Oturum.Ac("FrmTanimTeslimatTip")
        Dim gv = Uye(Of GridView)(f, "GridView1")
        Dim i = SatirBul(gv, "TESACIKLAMA", "ZQ Yüklenen")
        Ekran.Calistir(Sub() gv.FocusedRowHandle = i)
        Ekran.CiftTikla(Uye(Of Control)(f, "GridControl1"))
        Assert.Equal("Satış", Ekran.AlanMetni(f, "txtGcFlag"))
        ' SimpleButton2 clears the id and the text and sets the type back to Alış.
        Ekran.Tikla(Uye(Of Object)(f, "SimpleButton2"))
        Assert.Equal({"", "", "Alış"}, {Ekran.AlanMetni(f, "txtId"), Ekran.AlanMetni(f, "txtAciklama"), Ekran.AlanMetni(f, "txtGcFlag")})
    End Sub
End Class
