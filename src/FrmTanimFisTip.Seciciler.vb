' Fills cells in the form's type-definition grids by letting the user pick values from modal list
' dialogs. Each handler belongs to one grid view's button editor and does something only when the
' form's Mdl matches that grid's module. The field name of the focused column decides which dialog
' opens. When the dialog closes with OK, the first entry of its Result is written into the focused
' cell of the focused row; on cancel the cell keeps its value. Only the Stok, Cari and Fatura
' handlers catch exceptions and report them through Msg.Hata; the others let exceptions leave the
' event handler.
Imports ObredexCariForms
Imports ObredexFaturaForms
Imports ObredexIrsaliyeForms
Imports ObredexStokForms
Imports ObredexOrderForms
Imports ObredexCrmForms

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums


Partial Public Class FrmTanimFisTip
    Inherits XtraForm

    ''' <summary>
    ''' Handles the button editor of the stock grid. The checks below are separate If blocks, not
    ''' ElseIf. If two columns ever shared a field name, each matching picker would open one after
    ''' another, and the last OK would set the cell.
    ''' </summary>
    Private Sub stkbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles stkbttn.ButtonClick
        Try

            ' The column name is read once, before any dialog opens. Each write-back below reads
            ' FocusedColumn.FieldName again after its dialog closes instead of reusing col.
            Dim col As String = GridView1.FocusedColumn.FieldName

            ' Any Mdl other than Stok skips every block, so this button does nothing unless the
            ' form was set up for the stock module.
            Select Case Mdl

                Case Moduller.Stok
                    If col = GridColumn7.FieldName Then

                        ' Document-number picker filtered by Moduller.Stok; on OK its EvrSiraNo
                        ' replaces the cell. Using disposes the dialog on OK, cancel and exception
                        ' alike.
                        Using lst As New FrmListEvrakNo(Moduller.Stok)

                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView1.SetFocusedRowCellValue(GridView1.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                            End If
                        End Using
                    End If

                    If col = GridColumn9.FieldName Then
                        ' The price-type picker needs the row's STKGENFTTIP value. The value is
                        ' turned into a string and then converted to Integer. A DBNull cell
                        ' becomes "" and fails the conversion, a Nothing value fails on ToString,
                        ' and non-numeric text fails too. In each case the Catch reports the error
                        ' and the dialog never opens. Example: a cell holding 3 gives ft = 3 and
                        ' opens FrmListStkFiyatTip(3).
                        Dim ft As Integer = GridView1.GetFocusedRowCellValue("STKGENFTTIP").ToString
                        Using Lst As New FrmListStkFiyatTip(ft)

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView1.SetFocusedRowCellValue(GridView1.FocusedColumn.FieldName, Lst.Result(0).FiyNo)
                            End If
                        End Using
                    End If

                    ' Accounting fiş-type picker; on OK the chosen FisTipNo is stored in the cell.
                    If col = GridColumn95.FieldName Then

                        Using lst As New FrmMuhFisTipList

                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView1.SetFocusedRowCellValue(GridView1.FocusedColumn.FieldName, lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If

                    ' Group picker; on OK its GrupKod, not a number, goes into the cell.
                    If col = GridColumn96.FieldName Then

                        Using lst As New FrmListMuhSınıfGrup

                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView1.SetFocusedRowCellValue(GridView1.FocusedColumn.FieldName, lst.Result(0).GrupKod)
                            End If
                        End Using
                    End If


            End Select

        Catch ex As Exception
            ' Handles failures from any picker, from the conversion of ft, or from the cell write.
            ' The grid keeps whatever value it held before.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a picker for the Cari grid, and only when Mdl is Cari. Any exception here is caught
    ''' and passed to Msg.Hata.
    ''' </summary>
    Private Sub carbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles carbttn.ButtonClick
        Try
            ' Captured once, like the stock handler. The three column checks below follow the same
            ' independent-If pattern, so a non-matching column opens nothing.
            Dim col As String = GridView2.FocusedColumn.FieldName

            Select Case Mdl

                Case Obredex.Enums.Moduller.Cari

                    ' Document-number picker is filtered by Moduller.Cari, so the EvrSiraNo
                    ' choices come from that module's list.
                    If col = GridColumn14.FieldName Then

                        Using lst As New FrmListEvrakNo(Moduller.Cari)

                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView2.SetFocusedRowCellValue(GridView2.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                            End If
                        End Using
                    End If
                    ' FisTipNo from the accounting fiş-type list; the same picker the stock grid
                    ' uses.
                    If col = GridColumn16.FieldName Then
                        Using Lst As New FrmMuhFisTipList

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView2.SetFocusedRowCellValue(GridView2.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If
                    ' GrupKod from the group list; the cell receives the code as returned.
                    If col = GridColumn97.FieldName Then
                        Using Lst As New FrmListMuhSınıfGrup

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView2.SetFocusedRowCellValue(GridView2.FocusedColumn.FieldName, Lst.Result(0).GrupKod)
                            End If
                        End Using
                    End If

            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the button editor of the invoice grid. It has the most columns: document numbers, a
    ''' group code, and fiş types taken from the stock, Cari, accounting, Kasa and Banka pickers.
    ''' </summary>
    Private Sub fatbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles fatbttn.ButtonClick
        Try

            Dim col As String = GridView3.FocusedColumn.FieldName

            Select Case Mdl

                Case Obredex.Enums.Moduller.Fatura

                    ' GridColumn162 and GridColumn109 both open FrmListEvrakNo(Moduller.Fatura)
                    ' and both store EvrSiraNo. Each writes into whichever of the two columns is
                    ' focused.
                    If col = GridColumn162.FieldName Then
                        Using lst As New FrmListEvrakNo(Moduller.Fatura)

                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                            End If
                        End Using
                    End If

                    ' Only this invoice column stores a GrupKod; every other invoice column stores
                    ' EvrSiraNo or FisTipNo.
                    If col = GridColumn22.FieldName Then
                        Using lst As New FrmListMuhSınıfGrup

                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, lst.Result(0).GrupKod)
                            End If
                        End Using
                    End If

                    If col = GridColumn23.FieldName Then

                        ' The arguments 0, -1, -1 are passed to the stock fiş-type list as they
                        ' stand. The production handler builds the same dialog class with other
                        ' triples, and the waybill handler builds it with none, so the list can
                        ' differ from column to column.
                        Using Lst As New ObredexStokForms.FrmStkFisTipList(0, -1, -1)
                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If

                    ' Cari fiş-type picker; the FisTipNo it returns is written into this invoice
                    ' column.
                    If col = GridColumn24.FieldName Then

                        Using Lst As New ObredexCariForms.FrmCarFisTipList

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If

                    If col = GridColumn25.FieldName Then

                        ' Accounting fiş-type picker, named here with the AllaRex qualifier; the
                        ' stock and Cari handlers reference FrmMuhFisTipList unqualified.
                        Using Lst As New AllaRex.FrmMuhFisTipList

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If


                    ' Kasa fiş-type picker; the chosen FisTipNo fills the focused cell.
                    If col = GridColumn26.FieldName Then

                        Using Lst As New ObredexKasaForms.FrmKasaFisTipList

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If

                    ' Banka fiş-type picker; on OK its FisTipNo replaces the cell value.
                    If col = GridColumn27.FieldName Then

                        Using Lst As New ObredexBankaForms.FrmBankaFisTipList

                            If Lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                            End If
                        End Using
                    End If

                    ' Second document-number column, using the same Fatura filter as
                    ' GridColumn162.
                    If col = GridColumn109.FieldName Then

                        Using lst As New FrmListEvrakNo(Moduller.Fatura)
                            If lst.ShowDialog() = DialogResult.OK Then
                                GridView3.SetFocusedRowCellValue(GridView3.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                            End If
                        End Using

                    End If



            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the button editor of the accounting grid. This handler and the ones after it have no
    ''' Try, so an exception from a dialog or from SetFocusedRowCellValue leaves the event handler
    ''' instead of going to Msg.Hata.
    ''' </summary>
    Private Sub muhbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles muhbttn.ButtonClick
        Dim col As String = GridView4.FocusedColumn.FieldName

        Select Case Mdl

            Case Obredex.Enums.Moduller.Muhasebe

                ' The only column served here; clicks in any other column of this grid open
                ' nothing.
                If col = GridColumn32.FieldName Then

                    Using lst As New FrmListEvrakNo(Moduller.Muhasebe)
                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView4.SetFocusedRowCellValue(GridView4.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Handles the button editor of the Ceksenet grid. Two pairs of columns share a picker:
    ''' GridColumn42 and GridColumn115 both use the Cari fiş-type list, and GridColumn45 and
    ''' GridColumn116 both use the Banka list. The value goes to whichever column of the pair is
    ''' focused.
    ''' </summary>
    Private Sub csnbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles csnbttn.ButtonClick
        Dim col As String = GridView5.FocusedColumn.FieldName

        Select Case Mdl

            Case Obredex.Enums.Moduller.Ceksenet


                ' Document-number picker filtered by Moduller.Ceksenet; EvrSiraNo fills the cell.
                If col = GridColumn39.FieldName Then

                    Using lst As New FrmListEvrakNo(Moduller.Ceksenet)
                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using
                End If

                If col = GridColumn42.FieldName Then

                    Using Lst As New ObredexCariForms.FrmCarFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

                If col = GridColumn115.FieldName Then

                    Using Lst As New ObredexCariForms.FrmCarFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If


                ' Accounting fiş-type picker; FisTipNo goes into the focused cell.
                If col = GridColumn43.FieldName Then

                    Using Lst As New AllaRex.FrmMuhFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If


                ' Kasa fiş-type picker for this module's single Kasa column.
                If col = GridColumn44.FieldName Then

                    Using Lst As New ObredexKasaForms.FrmKasaFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

                If col = GridColumn45.FieldName Then

                    Using Lst As New ObredexBankaForms.FrmBankaFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If


                If col = GridColumn116.FieldName Then

                    Using Lst As New ObredexBankaForms.FrmBankaFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView5.SetFocusedRowCellValue(GridView5.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Handles the button editor of the Irsaliye grid. GridColumn50 and GridColumn127 both open the
    ''' document-number picker filtered by Moduller.Irsaliye.
    ''' </summary>
    Private Sub irsbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles irsbttn.ButtonClick
        Dim col As String = GridView6.FocusedColumn.FieldName

        Select Case Mdl

            Case Obredex.Enums.Moduller.Irsaliye


                If col = GridColumn50.FieldName Then

                    Using lst As New FrmListEvrakNo(Moduller.Irsaliye)
                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView6.SetFocusedRowCellValue(GridView6.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using
                End If

                If col = GridColumn52.FieldName Then

                    ' Built without arguments here, unlike the invoice handler's (0, -1, -1), so
                    ' the list comes from the dialog's parameterless constructor.
                    Using Lst As New ObredexStokForms.FrmStkFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView6.SetFocusedRowCellValue(GridView6.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

                If col = GridColumn119.FieldName Then

                    ' Fatura fiş-type picker; the chosen FisTipNo is stored in this Irsaliye
                    ' column.
                    Using Lst As New ObredexFaturaForms.FrmFatFisTipList
                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView6.SetFocusedRowCellValue(GridView6.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using

                End If


                If col = GridColumn127.FieldName Then


                    Using lst As New FrmListEvrakNo(Moduller.Irsaliye)
                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView6.SetFocusedRowCellValue(GridView6.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using

                End If

        End Select
    End Sub
    ''' <summary>
    ''' Handles the button editor of the production grid. Two columns use the stock fiş-type list
    ''' with different arguments, three share the accounting list, and one takes a document number.
    ''' </summary>
    Private Sub urtbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles urtbttn.ButtonClick
        Dim col As String = GridView7.FocusedColumn.FieldName

        Select Case Mdl

            Case Obredex.Enums.Moduller.Uretim

                If col = GridColumn58.FieldName Then

                    ' The triples (1, 0, 1) here and (2, 0, 1) for GridColumn59 differ only in
                    ' their first argument, so each column gets its own setup of the same dialog.
                    Using Lst As New ObredexStokForms.FrmStkFisTipList(1, 0, 1)
                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView7.SetFocusedRowCellValue(GridView7.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using

                End If

                If col = GridColumn59.FieldName Then

                    Using Lst As New ObredexStokForms.FrmStkFisTipList(2, 0, 1)
                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView7.SetFocusedRowCellValue(GridView7.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using

                End If

                ' Three columns share one picker. Or evaluates all three string comparisons
                ' without short-circuiting, which has no side effects here.
                If col = GridColumn60.FieldName Or col = GridColumn131.FieldName Or col = GridColumn132.FieldName Then

                    Using Lst As New AllaRex.FrmMuhFisTipList
                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView7.SetFocusedRowCellValue(GridView7.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using

                End If

                ' Document-number picker filtered by Moduller.Uretim; EvrSiraNo fills the cell.
                If col = GridColumn129.FieldName Then

                    Using lst As New FrmListEvrakNo(Moduller.Uretim)
                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView7.SetFocusedRowCellValue(GridView7.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using

                End If

        End Select
    End Sub
    ''' <summary>
    ''' Handles the button editor of the Siparis grid. One column takes a document number; two take
    ''' fiş types from the Irsaliye and Fatura lists.
    ''' </summary>
    Private Sub sipbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles sipbttn.ButtonClick
        Dim col As String = GridView9.FocusedColumn.FieldName

        Select Case Mdl

            Case Obredex.Enums.Moduller.Siparis

                If col = GridColumn134.FieldName Then

                    Using lst As New FrmListEvrakNo(Moduller.Siparis)
                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView9.SetFocusedRowCellValue(GridView9.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using

                End If

                ' FisTipNo from the Irsaliye fiş-type list goes into this order column.
                If col = GridColumn136.FieldName Then

                    Using Lst As New ObredexIrsaliyeForms.FrmIrsFisTipList
                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView9.SetFocusedRowCellValue(GridView9.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using

                End If


                ' FisTipNo from the Fatura fiş-type list goes into this order column.
                If col = GridColumn137.FieldName Then

                    Using Lst As New ObredexFaturaForms.FrmFatFisTipList
                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView9.SetFocusedRowCellValue(GridView9.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using

                End If


        End Select
    End Sub
    ''' <summary>
    ''' Handles the button editor of the Kasa grid. It covers a document number, fiş types from the
    ''' Cari, accounting and Kasa lists, and a group code.
    ''' </summary>
    Private Sub kasbttn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles kasbttn.ButtonClick
        Dim col As String = GridView10.FocusedColumn.FieldName

        Select Case Mdl

            Case Obredex.Enums.Moduller.Kasa


                ' Document-number picker filtered by Moduller.Kasa; EvrSiraNo replaces the cell.
                If col = GridColumn71.FieldName Then

                    Using lst As New FrmListEvrakNo(Moduller.Kasa)

                        If lst.ShowDialog() = DialogResult.OK Then
                            GridView10.SetFocusedRowCellValue(GridView10.FocusedColumn.FieldName, lst.Result(0).EvrSiraNo)
                        End If
                    End Using
                End If

                ' Cari fiş-type picker; FisTipNo fills the focused cell.
                If col = GridColumn73.FieldName Then

                    Using Lst As New ObredexCariForms.FrmCarFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView10.SetFocusedRowCellValue(GridView10.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

                ' Accounting fiş-type picker; FisTipNo replaces the value.
                If col = GridColumn74.FieldName Then

                    Using Lst As New AllaRex.FrmMuhFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView10.SetFocusedRowCellValue(GridView10.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

                ' Kasa fiş-type picker; the chosen FisTipNo is stored in the cell.
                If col = GridColumn75.FieldName Then

                    Using Lst As New ObredexKasaForms.FrmKasaFisTipList

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView10.SetFocusedRowCellValue(GridView10.FocusedColumn.FieldName, Lst.Result(0).FisTipNo)
                        End If
                    End Using
                End If

                ' Group picker named with the AllaRex qualifier; on OK its GrupKod is written, the
                ' same field the stock, Cari and invoice group columns store.
                If col = GridColumn76.FieldName Then

                    Using Lst As New AllaRex.FrmListMuhSınıfGrup

                        If Lst.ShowDialog() = DialogResult.OK Then
                            GridView10.SetFocusedRowCellValue(GridView10.FocusedColumn.FieldName, Lst.Result(0).GrupKod)
                        End If
                    End Using
                End If


        End Select
    End Sub
End Class
