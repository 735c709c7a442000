Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimCarGrup, the customer-group definition grid, opened from the main menu.</summary>
Public Class TanimCarGrupTests
    Inherits EkranTesti

    Private ReadOnly F As Form
    Private ReadOnly V As GridView
    Private ReadOnly GeriYukle As Action = Vt.Yedekle("CARGRUP")

    Public Sub New()
        Vt.Yap("DELETE FROM CARGRUP")
        Vt.Yap("INSERT INTO CARGRUP (CARGRPKOD, CARGRPADI, CARGRPUSTKOD, CARGRPMUHKOD) VALUES ('ZQA', 'Ana Grup', '', '120.01'), ('ZQB', 'Alt Grup', 'ZQA', '')")
        F = Oturum.Ac("FrmTanimCarGrup")
        V = Uye(Of GridView)(F, "GridViewCarGrup")
    End Sub

    ' The groups as they were before the test come back (the save rewrites the whole table).
    Protected Overrides Sub Temizle()
        GeriYukle()
    End Sub

    ' Types into a grid cell as the user does in the in-place editor.
    Private Sub Hucre(satir As Integer, alan As String, deger As String)
        Ekran.Yap(Sub()
                      V.FocusedRowHandle = satir
                      V.SetRowCellValue(satir, alan, deger)
                  End Sub)
    End Sub

    Private Function IlkBosSatir() As Integer
        Return Ekran.Al(Function() Enumerable.Range(0, V.DataRowCount).First(Function(i) Convert.ToString(V.GetRowCellValue(i, "CARGRPKOD")).Trim() = ""))
    End Function

    Private Function Kaydet(cevap As String) As String
        Ekran.Tikla(Ekran.Bul(F, "BarButtonItem1"))
        Return Ekran.Cevapla(cevap)
    End Function

    Private Function Gruplar() As String
        Return String.Join(";", Vt.Tablo("SELECT CARGRPKOD, CARGRPADI, CARGRPUSTKOD FROM CARGRUP ORDER BY CARGRPKOD").Rows.Cast(Of DataRow).
                           Select(Function(r) r(0).ToString & "|" & r(1).ToString & "|" & r(2).ToString))
    End Function

    ' Job: the table is listed with blank rows to type in; a group typed into a blank row is saved with the others (which
    ' keep their accounting codes).
    <Fact>
    Public Sub GrupEklenirVeKaydedilir()
        Assert.Equal("ZQA", Ekran.Al(Function() CStr(V.GetRowCellValue(0, "CARGRPKOD"))))
        Dim bos = IlkBosSatir()
        Assert.True(Ekran.Al(Function() V.DataRowCount) >= bos + 31)
        Hucre(bos, "CARGRPKOD", "ZQC")
        Hucre(bos, "CARGRPADI", "Yeni Grup")
        Hucre(bos, "CARGRPUSTKOD", "ZQA")
        Hucre(bos, "CARGRPOZKOD1", "O1")
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Kaydet("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal("ZQA|Ana Grup|;ZQB|Alt Grup|ZQA;ZQC|Yeni Grup|ZQA", Gruplar())
        Assert.Equal("O1", Vt.Deger("SELECT CARGRPOZKOD1 FROM CARGRUP WHERE CARGRPKOD='ZQC'"))
        Assert.Equal("120.01", Vt.Deger("SELECT CARGRPMUHKOD FROM CARGRUP WHERE CARGRPKOD='ZQA'"))
    End Sub

    ' Job: Ctrl+Delete removes the focused group from the grid; the save removes it from the table.
    <Fact>
    Public Sub SatirSilinirVeKaydedilir()
        Dim grid = Uye(Of Control)(F, "GridControl1")
        Ekran.Yap(Sub() V.FocusedRowHandle = 1)
        Ekran.Tus(grid, Keys.Control Or Keys.Delete)
        Kaydet("Yes")
        Ekran.Cevapla("OK")
        Assert.Equal("ZQA|Ana Grup|", Gruplar())
    End Sub

    ' The save refuses with its message and leaves the table as it was: a code without a name, a name without a code,
    ' a group that is its own parent, a code used twice, a parent code no row has.
    <Theory>
    <InlineData("ZQC", "", "", "Lütfen Grup Adı Giriniz ...")>
    <InlineData("", "Adsız", "", "Lütfen Grup Kodu Giriniz ...")>
    <InlineData("ZQC", "Kendi", "ZQC", "Üst Kod İle Grup Kodu Aynı Olamaz ...")>
    <InlineData("ZQA", "İkinci", "", "Grup Kodu Daha Önce Kullanılmış ...")>
    <InlineData("ZQC", "Yetim", "ZQX", "ZQX Belirtilen Üst Koda Ait Grup Kodu Bulunamadı ...")>
    Public Sub KaydetmeKurallari(kod As String, ad As String, ustKod As String, mesaj As String)
        Dim bos = IlkBosSatir()
        Hucre(bos, "CARGRPKOD", kod)
        Hucre(bos, "CARGRPADI", ad)
        Hucre(bos, "CARGRPUSTKOD", ustKod)
        Assert.Equal(mesaj, Kaydet("OK"))
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal("ZQA|Ana Grup|;ZQB|Alt Grup|ZQA", Gruplar())
    End Sub

    ' No to the save question writes nothing; closing with the edits asks, and No keeps the screen open.
    <Fact>
    Public Sub HayirDenenKayitYazilmaz()
        Dim bos = IlkBosSatir()
        Hucre(bos, "CARGRPKOD", "ZQC")
        Hucre(bos, "CARGRPADI", "Vazgeçilen")
        Kaydet("No")
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal("ZQA|Ana Grup|;ZQB|Alt Grup|ZQA", Gruplar())
        Ekran.Kapat(F)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        Assert.True(Ekran.Al(Function() F.Visible))
    End Sub
End Class

''' <summary>
''' The other definition grids of the main menu that rewrite their whole table on save (cost centres, cheque/note
''' positions): a row typed into a blank row is saved with the rows already there; an over-long field is refused.
''' </summary>
Public Class TanimTablolariTests
    Inherits EkranTesti

    Private GeriYukle As Action

    Protected Overrides Sub Temizle()
        If GeriYukle IsNot Nothing Then GeriYukle()
    End Sub

    Private Function Ac(formAdi As String, tablo As String, kod As String, ad As String) As GridView
        GeriYukle = Vt.Yedekle(tablo)
        Vt.Yap("DELETE FROM " & tablo)
        Vt.Yap("INSERT INTO " & tablo & " (" & kod & ", " & ad & ") VALUES ('ZQ1', 'Birinci')")
        Dim f = Oturum.Ac(formAdi)
        Dim g = Uye(Of GridControl)(f, "GridControl1")
        Return CType(Ekran.Al(Function() g.MainView), GridView)
    End Function

    Private Shared Sub Yaz(v As GridView, satir As Integer, alan As String, deger As String)
        Ekran.Yap(Sub()
                      v.FocusedRowHandle = satir
                      v.SetRowCellValue(satir, alan, deger)
                  End Sub)
    End Sub

    Private Shared Function Kaydet(v As GridView) As String
        Ekran.Tikla(Ekran.Bul(v.GridControl.FindForm(), "BarButtonItem1"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Return Ekran.Cevapla("OK")
    End Function

    <Theory>
    <InlineData("FrmTanimMasMer", "MASRAFMER", "MASMERKOD", "MASMERADI1")>
    <InlineData("FrmTanimCekSenPozisyon", "CSNPOZTIP", "CSNPOZKOD", "CSNPOZACIKLAMA")>
    Public Sub SatirEklenirVeKaydedilir(formAdi As String, tablo As String, kod As String, ad As String)
        Dim v = Ac(formAdi, tablo, kod, ad)
        Assert.Equal("ZQ1", Ekran.Al(Function() CStr(v.GetRowCellValue(0, kod)).Trim()))
        Yaz(v, 1, kod, "ZQ2")
        Yaz(v, 1, ad, "İkinci")
        Assert.Equal("Kayıt başarıyla kaydedildi.", Kaydet(v))
        Assert.Equal("ZQ1|Birinci;ZQ2|İkinci", String.Join(";", Vt.Tablo("SELECT " & kod & ", " & ad & " FROM " & tablo & " ORDER BY " & kod).
                     Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString)))
    End Sub

    <Theory>
    <InlineData("FrmTanimMasMer", "MASRAFMER", "MASMERKOD", "MASMERADI1", "MASMERKOD", 41, "Masraf Merkezi Kodu Maximum 40 Karakter Olmalı...")>
    <InlineData("FrmTanimCekSenPozisyon", "CSNPOZTIP", "CSNPOZKOD", "CSNPOZACIKLAMA", "CSNPOZOZKOD", 11, "Özel Kod Maximum 10 Karakter Olmalı...")>
    Public Sub UzunAlanKaydedilmez(formAdi As String, tablo As String, kod As String, ad As String, alan As String, uzunluk As Integer, mesaj As String)
        Dim v = Ac(formAdi, tablo, kod, ad)
        Yaz(v, 1, kod, "ZQ2")
        Yaz(v, 1, ad, "Uzun")
        Yaz(v, 1, alan, "ZQ" & New String("x"c, uzunluk - 2))
        Assert.Equal(mesaj, Kaydet(v))
        Assert.Null(Ekran.MesajBekle(0.5))
        Assert.Equal(1, Vt.Say(tablo))
    End Sub
End Class

''' <summary>The grid keys of the definition screens: Ctrl+Insert adds a row to the grid, Ctrl+Delete removes the focused one.</summary>
Public Class TanimGridTuslariTests
    Inherits EkranTesti

    ' Opens the screen as its caller does: the material list from the weight calculator's button, the others from the menu.
    Private Shared Function Ac(ad As String) As Form
        If ad <> "FrmMateryalTanimlari" Then Return Oturum.Ac(ad)
        Ekran.Tikla(Uye(Of Object)(Oturum.Ac("FrmAgirlikHesaplama"), "SimpleButton1"))
        Return Ekran.FormBekle(Of AllaRex.FrmMateryalTanimlari)()
    End Function

    ' Job: the key on the grid, with the first row focused, adds a row (Ctrl+Insert) or removes that row (Ctrl+Delete).
    <Theory>
    <InlineData("FrmMateryalTanimlari", "GridView1", Keys.Insert, 1)>
    <InlineData("FrmTanimCarGrup", "GridViewCarGrup", Keys.Insert, 1)>
    <InlineData("FrmTanimCekSenPozisyon", "GridView1", Keys.Insert, 1)>
    <InlineData("FrmTanimCekSenPozisyon", "GridView1", Keys.Delete, -1)>
    <InlineData("FrmTanimMasMer", "GridView1", Keys.Insert, 1)>
    <InlineData("FrmTanimMasMer", "GridView1", Keys.Delete, -1)>
    <InlineData("FrmTanimDetay_Depo_1", "GridViewDetay", Keys.Insert, 1)>
    <InlineData("FrmTanimDetay_Depo_1", "GridViewDetay", Keys.Delete, -1)>
    Public Sub CtrlTusuSatirEklerVeSiler(ad As String, gorunum As String, tus As Keys, fark As Integer)
        Dim f = Ac(ad)
        Dim v = Uye(Of GridView)(f, gorunum)
        Ekran.Yap(Sub() v.FocusedRowHandle = 0)
        Dim once = Ekran.Al(Function() v.DataRowCount)
        Ekran.Tus(Uye(Of Control)(f, "GridControl1"), Keys.Control Or tus)
        ' the user goes back to the first row: a row being added is added to the list then
        Ekran.Yap(Sub() v.FocusedRowHandle = 0)
        Assert.Equal(once + fark, Ekran.Al(Function() v.DataRowCount))
        ' A removed row is an unsaved change: closing asks first.
        If fark < 0 Then
            Ekran.Kapat(f)
            Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        End If
    End Sub
End Class
