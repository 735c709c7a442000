' Looks up a typed or scanned barcode in the company's STKBARKOD table and stores the matched
' stock code, barcode, entered quantity and a row-merge flag in public fields. The constructor
' keeps a grid object and two grid columns. Pressing Enter in the barcode box runs the query on a
' connection owned by the form, and the Finally block closes it. On a match the fields are filled,
' the box is cleared and the quantity is optionally reset. With no match, the stock code and
' barcode become empty.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors

Public Class FrmSeriBarkodGiris
    ''' <summary>
    ''' Built from the shared Command's connection string; opened for each lookup and closed in the
    ''' Finally block.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Results of the last lookup; on a miss StkKod and BarKod reset to "", but Miktar keeps its
    ''' previous value.
    ''' </summary>
    Public StkKod As String = ""
    Public BarKod As String = ""
    Public SatirBirlestir As Boolean = False
    Public Miktar As Decimal = 0D

    Private Grid As Object
    Private BarKodCol As DevExpress.XtraGrid.Columns.GridColumn
    Private MiktarCol As DevExpress.XtraGrid.Columns.GridColumn
    Public Sub New(_Grid As Object, _BarKodCol As DevExpress.XtraGrid.Columns.GridColumn, _MiktarCol As DevExpress.XtraGrid.Columns.GridColumn)

        InitializeComponent()
        Grid = _Grid
        BarKodCol = _BarKodCol
        MiktarCol = _MiktarCol
    End Sub

    Private Sub txtBarKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarKod.KeyDown
        Try
            ' Copied from the checkbox on every key press, not only on Enter.
            SatirBirlestir = chkSatir.Checked
            If e.KeyCode = Keys.Enter Then
                If txtBarKod.Text <> "" Then
                    ' The shared connection is closed after each read; if it is still open, it is
                    ' closed here before being opened again.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()

                    Using Command As New SqlCommand
                        Command.Connection = Baglan
                        ' SirketName selects the company database ("database..table" uses the
                        ' default schema); TOP 1 without ORDER BY means duplicate barcodes return
                        ' an undefined row.
                        Command.CommandText = "SELECT TOP 1 * FROM " & SirketName & "..STKBARKOD WITH(NOLOCK)" & vbCrLf &
                                              "WHERE STKBARKOD=@BarKod"
                        ' Trimmed, so " 123 " is searched as "123".
                        Command.Parameters.AddWithValue("@BarKod", txtBarKod.Text.Trim)

                        Using Oku As SqlDataReader = Command.ExecuteReader

                            If Oku.Read Then
                                StkKod = Oku("STKBARSTKKOD").ToString.Trim
                                BarKod = Oku("STKBARKOD").ToString.Trim
                                ' A blank editor gives 0; otherwise CDec throws on non-numeric
                                ' text, which the Catch reports after StkKod and BarKod were
                                ' already set.
                                Miktar = If(String.IsNullOrWhiteSpace(Convert.ToString(txtMiktar.EditValue)), 0D, CDec(txtMiktar.EditValue))
                                Dim ClsType As Type
                                ClsType = Grid.GetType
                                Select Case ClsType
                                    Case GetType(GridView)
                                        Dim Grd = TryCast(Grid, DevExpress.XtraGrid.Views.Grid.GridView)
                                        Dim focused As Integer = Grd.FocusedRowHandle
                                End Select
                                Oku.Close()
                                txtBarKod.Text = ""
                                ' Checked resets the quantity to 0 after each match; unchecked
                                ' keeps it for the next scan.
                                If chkMiktar.Checked Then
                                    txtMiktar.EditValue = 0D
                                End If
                                txtBarKod.Focus()
                            Else
                                Oku.Close()
                                StkKod = ""
                                BarKod = ""
                                txtBarKod.Focus()
                            End If
                        End Using
                    End Using
                Else
                    txtBarKod.Focus()
                End If
            End If
        Catch ex As Exception
            Beep()
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub FrmSeriBarkodGiris_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' Puts the cursor in the barcode box on first display so scanning can start at once;
            ' any failure is ignored.
            txtBarKod.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkSatir_CheckedChanged(sender As Object, e As EventArgs) Handles chkSatir.CheckedChanged

    End Sub
End Class
