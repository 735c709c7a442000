' Lets the user fill cells in the bank and purchasing rows of the slip-type definition grids by
' picking from modal lookup lists. Each click handler reads the focused column's field name and
' opens the list that matches it. When the user confirms with OK, it writes a value from the
' list's first result into that column of the focused row. Mdl, the module the form was opened
' for, decides whether a handler acts at all, and the Shown handler uses it to give keyboard focus
' to that module's grid.
Imports ObredexCommon.Obredex
Imports ObredexBankaForms
Imports ObredexCariForms
Imports ObredexKasaForms
Imports ObredexIrsaliyeForms
Imports ObredexFaturaForms
Imports ObredexOrderForms

Partial Public Class FrmTanimFisTip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the editor button in GridView11 when the form is opened for the bank module. Each
    ''' column test below is a separate If rather than ElseIf, so every test runs. A column that
    ''' matches none of them leaves the cell unchanged.
    ''' </summary>
    Private Sub bnkbttn_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles bnkbttn.ButtonClick
        Dim FildName As String
        ' The field name is read once, before any dialog opens, and each If below compares against
        ' this stored value.
        FildName = GridView11.FocusedColumn.FieldName

        ' Only the Banka case exists, so for any other module the click does nothing.
        Select Case Mdl
            Case Enums.Moduller.Banka
                If FildName = GridColumn81.FieldName Then

                    ' The Using block disposes the dialog after it closes, whether or not OK was
                    ' chosen. If the user cancels, no cell is written.
                    Using x As New FrmListEvrakNo(Enums.Moduller.Banka)
                        If x.ShowDialog = DialogResult.OK Then
                            ' GridView11.FocusedColumn.FieldName is read again here, so the value
                            ' lands in whichever column has focus after the dialog closes.
                            ' EvrSiraNo is taken from Result(0), the first entry the list returns.
                            GridView11.SetFocusedRowCellValue(GridView11.FocusedColumn.FieldName, x.Result(0).EvrSiraNo)
                        End If
                    End Using
                End If
                If FildName = GridColumn83.FieldName Then

                    Using x As New FrmBankaFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            GridView11.SetFocusedRowCellValue(GridView11.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If
                If FildName = GridColumn84.FieldName Then

                    Using x As New FrmMuhFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            GridView11.SetFocusedRowCellValue(GridView11.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If
                If FildName = GridColumn85.FieldName Then

                    Using x As New FrmKasaFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            GridView11.SetFocusedRowCellValue(GridView11.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If
                If FildName = GridColumn86.FieldName Then

                    Using x As New FrmCarFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            GridView11.SetFocusedRowCellValue(GridView11.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If
                ' Unlike the other columns, this one stores the GrupKod of the chosen entry rather
                ' than a FisTipNo.
                If FildName = GridColumn149.FieldName Then

                    Using x As New FrmListMuhSınıfGrup
                        If x.ShowDialog = DialogResult.OK Then
                            GridView11.SetFocusedRowCellValue(GridView11.FocusedColumn.FieldName, x.Result(0).GrupKod)

                        End If
                    End Using
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Acts only when the form is opened for the purchasing module. The columns checked below belong to
    ''' GridView13.
    ''' </summary>
    Private Sub satbttn_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles satbttn.ButtonClick
        Dim FildName As String
        ' Only GridView13 is consulted, so a click in another module's grid is not routed through
        ' this handler.
        FildName = GridView13.FocusedColumn.FieldName

        Select Case Mdl

            Case Enums.Moduller.SatinAlma
                If FildName = GridColumn151.FieldName Then

                    ' Document numbers for purchasing come from the list opened for the Teklif
                    ' module, not from one opened for SatinAlma.
                    Using x As New FrmListEvrakNo(Enums.Moduller.Teklif)
                        If x.ShowDialog = DialogResult.OK Then
                            GridView13.SetFocusedRowCellValue(GridView13.FocusedColumn.FieldName, x.Result(0).EvrSiraNo)
                        End If
                    End Using
                End If
                If FildName = GridColumn153.FieldName Then

                    Using x As New FrmIrsFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            ' The four purchasing lookups follow the same pattern. Only the list
                            ' form and the result field differ between them.
                            GridView13.SetFocusedRowCellValue(GridView13.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If
                If FildName = GridColumn154.FieldName Then

                    Using x As New FrmFatFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            GridView13.SetFocusedRowCellValue(GridView13.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If
                If FildName = GridColumn155.FieldName Then

                    Using x As New FrmSipFisTipList
                        If x.ShowDialog = DialogResult.OK Then
                            GridView13.SetFocusedRowCellValue(GridView13.FocusedColumn.FieldName, x.Result(0).FisTipNo)

                        End If
                    End Using
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Moves keyboard focus to the grid that belongs to Mdl once the form is first displayed. A
    ''' module with no Case here leaves focus where the form placed it.
    ''' </summary>
    Private Sub FrmTanimFisTip_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Any exception raised while focusing is caught and discarded, so a failure here never
        ' stops the form from opening.
        Try
            Select Case Mdl

                Case Enums.Moduller.Stok
                    GridView1.Focus()
                Case Enums.Moduller.Cari
                    GridView2.Focus()
                Case Enums.Moduller.Fatura
                    GridView3.Focus()
                Case Enums.Moduller.Muhasebe
                    GridView4.Focus()
                Case Enums.Moduller.CekSenet
                    GridView5.Focus()
                Case Enums.Moduller.Irsaliye
                    GridView6.Focus()
                Case Enums.Moduller.Uretim
                    GridView7.Focus()
                Case Enums.Moduller.Siparis
                    GridView9.Focus()
                Case Enums.Moduller.Kasa
                    GridView10.Focus()
                Case Enums.Moduller.Banka
                    GridView11.Focus()
                Case Enums.Moduller.SatinAlma
                    GridView13.Focus()

            End Select
        Catch ex As Exception
        End Try
    End Sub

End Class
