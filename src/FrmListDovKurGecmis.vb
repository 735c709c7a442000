' Shows the DOVHAR rows from the master database for a single date and lets the user pick one.
' Changing the date navigator reloads the grid through Liste, which opens and closes the shared
' connection on every call. Double-clicking a data row copies its date, rate, type and code into
' Result and sets DialogResult to OK. Escape closes the form.
Imports ObredexCommon
Public Class FrmListDovKurGecmis
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages()
    ''' <summary>
    ''' Each double-click appends one entry, so callers read the picked rows from this list after
    ''' the form returns.
    ''' </summary>
    Public Result As New List(Of IResult)
    Sub New(_Tarih As Date)
        InitializeComponent()
        Try
            ' The grid layout is restored per user from Islemler.LayoutPath.
            Dim LayoutXML As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            LayoutXML.EventObject(GridViewDovGecmis, Me.Name)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        Try
            If IsNothing(_Tarih) Then _Tarih = Now
            ' Setting EditValue raises EditValueChanged, which loads the first list.
            Me.DateNavigator1.EditValue = _Tarih
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
        GridViewDovGecmis.Appearance.HeaderPanel.BackColor = DateNavigator1.Appearance.BackColor
    End Sub
    Private Sub Liste(ByVal Tarih As Date)
        Try
            If IsNothing(Tarih) Then Tarih = Now
            ' Open throws on a connection that is already open, so an open one is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Sorgu As New SqlClient.SqlCommand
            Sorgu.Connection = Baglan
            Sorgu.CommandText = "select * from " + Islemler.MasterName + "..DOVHAR WITH(NOLOCK)" + vbNewLine +
                "WHERE DOVHARTAR=@Tarih ORDER BY DOVHARTAR DESC"
            ' The date is sent as an eight-digit yyyyMMdd string, so DOVHARTAR is matched against
            ' that text form.
            Sorgu.Parameters.AddWithValue("@Tarih", Tarih.ToString("yyyyMMdd"))
            Dim da As New SqlClient.SqlDataAdapter(Sorgu)
            Dim Dt As New DataTable
            da.Fill(Dt)
            GridControl1.DataSource = Dt
        Catch ex As Exception
            ' On failure the grid is emptied instead of keeping the previous date's rows.
            GridControl1.DataSource = Nothing
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    Private Sub DateNavigator1_EditValueChanged(sender As Object, e As EventArgs) Handles DateNavigator1.EditValueChanged
        Try
            Liste(DateNavigator1.EditValue)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the navigator and the grid.
    ''' </summary>
    Private Sub DateNavigator1_KeyDown(sender As Object, e As KeyEventArgs) Handles DateNavigator1.KeyDown,GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles mean no data row is focused, so nothing is returned.
            If GridViewDovGecmis.FocusedRowHandle >= 0 Then
                Dim Row As DataRow = GridViewDovGecmis.GetDataRow(GridViewDovGecmis.FocusedRowHandle)
                ' A null column value makes the conversion throw, and the error is shown by
                ' Msg.Hata.
                Result.Add(New IResult With {.DovTar = Row("DOVHARTAR"), .DovKur = Row("DOVHARTUT"), .DovTur = Row("DOVHARTUR"), .DovKod = Row("DOVHARKOD")})
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Class IResult
        Property DovKur As Decimal
        Property DovTur As String
        Property DovKod As String
        Property DovTar As Date
    End Class
End Class
