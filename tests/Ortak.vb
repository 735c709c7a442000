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

    ''' <summary>Opens a dialog as its caller does (ShowDialog) without blocking; the result lands in Sonuc.</summary>
    Public Function DiyalogAc(Of T As Form)(olustur As Func(Of T)) As Diyalog(Of T)
        Hazirla()
        Dim d As New Diyalog(Of T) With {.Form = Ekran.Kaydet(Ekran.Al(olustur))}
        Ekran.Baslat(Sub() d.Sonuc = d.Form.ShowDialog())
        Ekran.Bekle()
        If Ekran.MesajBekle(0) IsNot Nothing Then Throw New Exception(GetType(T).Name & " açılırken: " & Ekran.Cevapla("OK"))
        Return d
    End Function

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
