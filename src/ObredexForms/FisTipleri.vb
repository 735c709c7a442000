Namespace ObredexFaturaForms
    ''' <summary>Invoice voucher types (FATGENFISTIP).</summary>
    Public Class FrmFatFisTipList
        Inherits ObredexForms.FrmFisTipListe
        Public Sub New()
            ' FAT selects FATGENFISTIP in the master database, ordered by FATGENFTNO.
            MyBase.New("FAT", "Fatura Fiş Tipleri")
        End Sub
    End Class
End Namespace

Namespace ObredexIrsaliyeForms
    ''' <summary>Dispatch-note voucher types (IRSGENFISTIP).</summary>
    Public Class FrmIrsFisTipList
        Inherits ObredexForms.FrmFisTipListe
        Public Sub New()
            ' IRS does the same for IRSGENFISTIP; the second argument becomes the dialog's
            ' caption.
            MyBase.New("IRS", "İrsaliye Fiş Tipleri")
        End Sub
    End Class
End Namespace

Namespace ObredexOrderForms
    ''' <summary>Order voucher types (SIPGENFISTIP).</summary>
    Public Class FrmSipFisTipList
        Inherits ObredexForms.FrmFisTipListe
        Public Sub New()
            ' SIP selects SIPGENFISTIP; the picked type's number comes back as FisTipNo.
            MyBase.New("SIP", "Sipariş Fiş Tipleri")
        End Sub
    End Class
End Namespace
