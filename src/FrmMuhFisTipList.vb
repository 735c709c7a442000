''' <summary>
''' The accounting voucher types (MUHGENFISTIP of the master database) to pick from; the caller
''' reads Result(0).FisTipNo.
''' </summary>
Public Class FrmMuhFisTipList
    Inherits ObredexForms.FrmFisTipListe

    Public Sub New()
        MyBase.New("MUH", "Muhasebe Fiş Tipleri")
        InitializeComponent()
    End Sub
End Class
