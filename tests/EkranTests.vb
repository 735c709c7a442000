Imports Xunit

''' <summary>The harness itself: HepsiniKapat ends the dialogs a test leaves open before it disposes the forms.</summary>
Public Class EkranTests
    Inherits EkranTesti

    <Fact>
    Public Sub HepsiniKapatAcikDiyaloglarinShowDialogununDonmesiniBekler()
        Dim dis = Oturum.DiyalogAc(Function() New Form With {.Text = "ZQ dış"})
        Dim ic = Oturum.DiyalogAc(Function() New Form With {.Text = "ZQ iç"})
        Assert.Equal(CType(-1, DialogResult), dis.Sonuc)
        Assert.Equal(CType(-1, DialogResult), ic.Sonuc)
        Ekran.HepsiniKapat()
        Assert.Equal(DialogResult.Cancel, ic.Sonuc)
        Assert.Equal(DialogResult.Cancel, dis.Sonuc)
        Assert.True(Ekran.Al(Function() dis.Form.IsDisposed AndAlso ic.Form.IsDisposed))
        Assert.Empty(Ekran.AcikFormlar())
    End Sub
End Class
