Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>FrmTanimDetay, the detail-field headings of a module's cards or vouchers (BASLIKTAN), opened from the main menu.</summary>
Public Class TanimDetayTests
    Inherits EkranTesti

    Protected Overrides Sub Temizle()
        Vt.Yap("DELETE FROM BASLIKTAN WHERE BASKOD LIKE 'ZQ%'")
    End Sub

    Private Shared Function Basliklar(modul As Integer, konu As Integer) As String
        Return String.Join(";", Vt.Tablo("SELECT BASITEMNO, BASKOD, BASACIKTIP, BASACIKBOY FROM BASLIKTAN WHERE BASMODUL=@p0 AND BASKONU=@p1 ORDER BY BASITEMNO", modul, konu).
                           Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    ' Job: the module's headings are listed (cards under subject 13, vouchers under 23) with blank rows to type in; the
    ' save rewrites them numbered from 1, blank rows left out; closing after an edit asks first.
    <Theory>
    <InlineData("FrmTanimDetay_Depo_1", 15, 13)>
    <InlineData("FrmTanimDetay_Stok_2", 1, 23)>
    Public Sub BasliklarKaydedilir(ad As String, modul As Integer, konu As Integer)
        Vt.Yap("DELETE FROM BASLIKTAN WHERE BASMODUL=@p0 AND BASKONU=@p1", modul, konu)
        Vt.Yap("INSERT INTO BASLIKTAN (BASMODUL, BASKONU, BASITEMNO, BASKOD, BASACIKTIP, BASACIKBOY) VALUES (@p0, @p1, 5, 'ZQ Renk', 1, 20)", modul, konu)
        Dim f = Oturum.Ac(ad)
        Dim v = Uye(Of GridView)(f, "GridViewDetay")
        Assert.Equal("ZQ Renk", Ekran.Al(Function() CStr(v.GetRowCellValue(0, "BASKOD"))))
        Assert.Equal(22, Ekran.Al(Function() v.DataRowCount))
        Ekran.Yap(Sub()
                      v.FocusedRowHandle = 3
                      v.SetRowCellValue(3, "BASKOD", "ZQ Boy")
                      v.SetRowCellValue(3, "BASACIKBOY", 40)
                  End Sub)
        Ekran.Kapat(f)
        Assert.Equal("Kaydedilmemiş değişiklikler kaybolacak. Yine de kapatılsın mı?", Ekran.Cevapla("No"))
        Ekran.Tikla(Ekran.Bul(f, "BarButtonItem1"))
        Assert.Equal("Kayıt yapılacaktır. Onaylıyor musunuz?", Ekran.Cevapla("Yes"))
        Assert.Equal("Kayıt başarıyla kaydedildi.", Ekran.Cevapla("OK"))
        Assert.Equal("1|ZQ Renk|1|20;2|ZQ Boy|1|40", Basliklar(modul, konu))
        Ekran.Kapat(f)
        Assert.Null(Ekran.MesajBekle(0.5))
    End Sub
End Class
