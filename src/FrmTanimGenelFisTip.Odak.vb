' Moves keyboard focus, once the form is first displayed, to the grid view that matches the module
' held in Mdl. The list for that module is then ready for arrow keys without a click.
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Grid
Imports ObredexMuhasebeForms
Partial Public Class FrmTanimGenelFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on Shown rather than Load because Focus has no effect on a control that is not yet
    ''' visible. Errors go to Msg.Hata instead of escaping the event.
    ''' </summary>
    Private Sub FrmTanimGenelFisTip_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' Each module maps to its own view, and the numbering skips some views. A module not
            ' listed here leaves focus wherever the form already put it.
            Select Case Mdl
                Case ObredexCommon.Obredex.Enums.Moduller.Stok
                    GridView1.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Cari
                    GridView2.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Fatura
                    GridView3.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Muhasebe
                    GridView4.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.CekSenet
                    GridView5.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Irsaliye
                    GridView6.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Uretim
                    GridView7.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Siparis
                    GridView9.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Kasa
                    GridView10.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.Banka
                    GridView11.Focus()
                Case ObredexCommon.Obredex.Enums.Moduller.SatinAlma
                    GridView13.Focus()
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
