' Shows every row of the company's vehicle table in a grid, so the user can browse it or pick one
' vehicle. In dialog mode the toolbar is hidden, and double-clicking a row stores its plate, make,
' model and driver code in Result and closes the form with OK, so the caller reads Result
' afterwards. AracListe loads the data and is called on load and from the refresh button.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports ObredexCommon.Obredex.Views

Public Class FrmListAracPlaka

    Public Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New Obredex.Editors.Messages(ApplicationName)
    Public Con As New Obredex.Convert


    Public Bekle As Boolean = False

    ''' <summary>
    ''' Set only by the constructor; it decides whether the toolbar is hidden and whether a
    ''' double-click returns a pick.
    ''' </summary>
    Private formdialog As Boolean = False

    ''' <summary>
    ''' Filled by double-clicks in dialog mode; each pick appends one item and nothing here clears
    ''' it.
    ''' </summary>
    Public Result As New List(Of IResult)

    Public Class IResult
        Public Property AracPlaka As String
        Public Property AracMarka As String
        Public Property AracModel As String
        Public Property AracSurucuKodu As String
    End Class

    Public Sub New(_formdialog As Boolean)
        InitializeComponent()
        formdialog = _formdialog
    End Sub

    Public Sub AracListe()
        Try
            ' Closing first lets a reload reopen the shared connection even if an earlier call
            ' left it open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut1 As New SqlClient.SqlCommand
            Dim DaTer1 As New SqlClient.SqlDataAdapter(Komut1)
            Dim DaTor1 As New DataTable

            With Komut1
                .Connection = Baglan
                ' Table names are prefixed with SirketName as the database; SELECT * must include
                ' the EFATARAC columns that the double-click handler reads by name.
                .CommandText = "SELECT * FROM " & SirketName & "..EFATARAC WITH(NOLOCK)"
            End With
            DaTer1.Fill(DaTor1)

            GridControl1.DataSource = DaTor1

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub FrmListAracPlaka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If formdialog Then
                Bar1.Visible = False
            Else
                Bar1.Visible = True
            End If

            ' The grid layout is saved and restored per user code under this form's name, before
            ' the data is bound.
            Dim Treg As New Obredex.Editors.SaveRestore(LayoutPath, Islemler.KulKod)
            Treg.EventObject(GridViewListAracPlaka, Me.Name)

            Dim TGrid As New Obredex.Views.Grid(GridViewListAracPlaka, BarManager1)
            TGrid.ListeAyar(50, True)

            AracListe()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmListAracPlaka_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When Bekle is True the user must confirm; any answer other than OK cancels the close
            ' and keeps the form open.
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Call AracListe()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles, such as grouping rows or no focused row, are ignored.
            If GridViewListAracPlaka.FocusedRowHandle >= 0 Then
                ' A NULL cell gives an empty string; a missing column throws and is reported
                ' through Msg.Hata.
                Dim aracplaka As String = GridViewListAracPlaka.GetFocusedRowCellValue("EFATARACPLAKA").ToString.Trim()
                Dim aracmarka As String = GridViewListAracPlaka.GetFocusedRowCellValue("EFATARACMARKA").ToString.Trim()
                Dim aracmodel As String = GridViewListAracPlaka.GetFocusedRowCellValue("EFATARACMODEL").ToString.Trim()
                Dim aracsurkod As String = GridViewListAracPlaka.GetFocusedRowCellValue("EFATARACSURKOD").ToString.Trim()

                If formdialog Then
                    Result.Add(New IResult With {.AracPlaka = aracplaka.ToString.Trim(), .AracMarka = aracmarka, .AracModel = aracmodel, .AracSurucuKodu = aracsurkod})
                    ' Setting DialogResult closes a form opened with ShowDialog and returns OK to
                    ' the caller.
                    Me.DialogResult = DialogResult.OK

                Else

                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
