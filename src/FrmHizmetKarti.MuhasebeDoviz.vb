' Cleans the accounting-code boxes, fills the currency code and type from selection dialogs, and
' keeps the amount equal to price times coefficient. Leaving any of the three accounting-code
' boxes passes every non-empty one through con.OzelKarakterToString and trims it. The currency
' buttons copy the first selected row's code. Editing the price or the coefficient recalculates
' the amount unless FiyatBekle is set.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexMacTeklif
Imports ObredexKasaForms
Imports ObredexOrderForms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports ObredexLisans
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository

Partial Public Class FrmHizmetKarti
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One handler serves all three Leave events, so leaving any box reprocesses every non-empty
    ''' box, not only the sender.
    ''' </summary>
    Private Sub txtmuhkod_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmuhkod.Leave, txtyansitmamuhkod.Leave, txtmaliyetmuhkod.Leave
        Try
            If txtmuhkod.Text <> "" Then
                txtmuhkod.Text = con.OzelKarakterToString(txtmuhkod.Text).Trim
            End If
            If txtmaliyetmuhkod.Text <> "" Then
                txtmaliyetmuhkod.Text = con.OzelKarakterToString(txtmaliyetmuhkod.Text).Trim
            End If
            If txtyansitmamuhkod.Text <> "" Then
                txtyansitmamuhkod.Text = con.OzelKarakterToString(txtyansitmamuhkod.Text).Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDovKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDovKod.ButtonClick
        Try
            Dim ListSel As New FrmListDovizKod
            ' Only an OK result changes the text, so cancelling keeps the current code; Result(0)
            ' takes the first selected row.
            If ListSel.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.txtDovKod.Text = ListSel.Result(0).DovKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDovTur_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDovTur.ButtonClick
        Try
            Dim ListSel As New FrmListDovizTur
            If ListSel.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.txtDovTur.Text = ListSel.Result(0).DovTurKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtKatsayi_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtKatsayi.EditValueChanged, txtFiyat.EditValueChanged
        Try
            ' While FiyatBekle is True, changes to the price or the coefficient leave txtTutar as
            ' it is.
            If FiyatBekle = True Then
                Exit Sub
            End If
            ' For example, 12.5 × 4 gives 50. A value CDec cannot convert throws, and the empty
            ' Catch then keeps the previous amount.
            txtTutar.EditValue = CDec(txtFiyat.EditValue) * CDec(txtKatsayi.EditValue)
        Catch ex As Exception

        End Try
    End Sub

End Class
