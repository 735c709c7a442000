' Handles the form's close button and Load event, passing any exception from either handler to
' Msg.Hata.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Public Class FrmIsletmeBilgileri
    Inherits XtraForm

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub FrmIsletmeBilgileri_(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Any exception from eski during Load is caught here instead of escaping the handler.
            eski()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
End Class
