Imports Xunit

' The screens share one UI thread and one session: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as the tests start it: the session filled by the start's own code (Baslangic.OturumAc, from the
''' settings, against the SQL Server stand-in) and one main window whose menu opens the screens.
''' </summary>
Public Module Oturum
    Private _menu As AllaRex.FrmAnaMenu

    ''' <summary>Fills ObredexCommon.Islemler once per run, on the UI thread, as the program's start does.</summary>
    Public Sub Hazirla()
        If _menu IsNot Nothing Then Return
        Ekran.Calistir(Sub()
                           AllaRex.Baslangic.OturumAc()
                           _menu = New AllaRex.FrmAnaMenu
                       End Sub)
    End Sub

    ''' <summary>Opens a screen through the main window's menu (EkranAc) and returns it; fails on an error box.</summary>
    Public Function Ac(ad As String) As Form
        Hazirla()
        Dim f As Form = Nothing
        Ekran.Baslat(Sub() f = _menu.EkranAc(ad))
        Ekran.Bekle()
        If Ekran.MesajBekle(0) IsNot Nothing Then Throw New Exception(ad & " açılırken: " & Ekran.Cevapla("OK"))
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>
    ''' Starts a menu entry that asks first with a dialog (a pick-list), without waiting: the test answers the dialog,
    ''' then the returned function gives the screen the entry opened (Nothing when it opened none).
    ''' </summary>
    Public Function AcBaslat(ad As String) As Func(Of Form)
        Hazirla()
        Dim f As Form = Nothing
        Ekran.Baslat(Sub() f = _menu.EkranAc(ad))
        Ekran.Bekle()
        Return Function()
                   Ekran.Bekle()
                   Return f
               End Function
    End Function

    ''' <summary>Opens a dialog as its caller does (ShowDialog) without blocking; the result lands in Sonuc.</summary>
    Public Function DiyalogAc(Of T As Form)(olustur As Func(Of T)) As Diyalog(Of T)
        Hazirla()
        Dim d As New Diyalog(Of T) With {.Form = Ekran.Kaydet(Ekran.Al(olustur))}
        Ekran.Baslat(Sub() d.Sonuc = d.Form.ShowDialog())
        Ekran.Bekle()
        If Ekran.MesajBekle(0) IsNot Nothing Then Throw New Exception(GetType(T).Name & " açılırken: " & Ekran.Cevapla("OK"))
        Return d
    End Function

    ''' <summary>A feed file in the central bank's layout: ZQA, ZQB, then filler currencies up to 20.</summary>
    Public Function FeedDosyasi() As String
        Dim sb As New Text.StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><Tarih_Date Tarih=""03.02.2001"" Date=""02/03/2001"">")
        For i = 0 To 19
            Dim kod = If(i = 0, "ZQA", If(i = 1, "ZQB", "Z" & Chr(65 + i \ 10) & Chr(65 + i Mod 10)))
            sb.AppendFormat("<Currency CrossOrder=""{0}"" Kod=""{1}"" CurrencyCode=""{1}""><Unit>1</Unit><Isim>{1} PARA</Isim><CurrencyName>{1}</CurrencyName>" &
                            "<ForexBuying>{2}.1234</ForexBuying><ForexSelling>{2}.5678</ForexSelling><BanknoteBuying>{2}.1</BanknoteBuying><BanknoteSelling>{2}.9</BanknoteSelling></Currency>", i, kod, 30 + i)
        Next
        sb.Append("</Tarih_Date>")
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "zq_today.xml")
        IO.File.WriteAllText(yol, sb.ToString())
        Return yol
    End Function

    ''' <summary>Points the setting DovizKurlariAdres (application-scoped, read-only in code) at a file, as the config file would.</summary>
    Public Sub FeedAyari(yol As String)
        Dim ayarlar = CType(GetType(AllaRex.FrmListDovizKurlari).Assembly.GetType("AllaRex.My.MySettings").GetProperty("Default",
            Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(Nothing), Configuration.ApplicationSettingsBase)
        ayarlar("DovizKurlariAdres") = yol
    End Sub

    Public Class Diyalog(Of T As Form)
        Public Form As T
        ''' <summary>What ShowDialog returned; -1 while the dialog is open.</summary>
        Public Sonuc As DialogResult = CType(-1, DialogResult)
    End Class
End Module

''' <summary>Base of the screen tests: the session is ready before, every form is closed after.</summary>
Public MustInherit Class EkranTesti
    Implements IDisposable

    Protected Sub New()
        Oturum.Hazirla()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ekran.HepsiniKapat()
        Temizle()
    End Sub

    ''' <summary>Removes the test's rows (codes starting with ZQ); run before the test by the class, after by Dispose.</summary>
    Protected Overridable Sub Temizle()
    End Sub

    ''' <summary>A designer member of a form (a control, a grid view, a toolbar item) by its name.</summary>
    Protected Shared Function Uye(Of T)(sahip As Object, ad As String) As T
        Return CType(Ekran.Bul(sahip, ad), T)
    End Function
End Class
