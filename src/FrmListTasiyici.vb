' Lists every row of one master-database table in a grid and lets the user pick one, either to
' return it to a caller or to open it in an edit form. The constructor flag chooses the mode: in
' dialog mode a pick is copied into Result and the form closes with DialogResult OK, otherwise the
' row's code is passed to FrmTanimTasiyici. Load restores the saved grid layout and then fills the
' grid through TasiyiciListe, which the refresh button calls again. Keyboard handling wraps focus
' between the first and last rows, routes Enter to the double-click pick and closes on Escape.
Imports ObredexCommon.Obredex.Views
Imports System.Windows.Forms.LinkLabel
Imports DevExpress.XtraEditors.XtraForm
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Functions
Imports ObredexCommon.Islemler
Public Class FrmListTasiyici

    ''' <summary>
    ''' True makes the form act as a picker whose choice is read from Result. False makes it a
    ''' standalone list that opens an edit form.
    ''' </summary>
    Dim formdialog As Boolean = False

    Public Sub New(_formdialog As Boolean)
        InitializeComponent()
        formdialog = _formdialog
    End Sub

    Public Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    Public Con As New Obredex.Convert

    ''' <summary>
    ''' When True, closing asks for confirmation first. It starts False.
    ''' </summary>
    Public Bekle As Boolean = False
    ''' <summary>
    ''' Each pick in dialog mode appends one entry and nothing clears the list, so a caller should
    ''' read it after DialogResult OK.
    ''' </summary>
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' Holds one picked row, with every value trimmed of surrounding spaces.
    ''' </summary>
    Public Class IResult
        Public Property TasKod As String
        Public Property TasUnvan As String
        Public Property TasYetkili As String
        Public Property TasVerHesNo As String
        Public Property TasTcKimlikNo As String
        Public Property TasEkChar1 As String
    End Class

    Public Sub TasiyiciListe()
        Try
            ' Finally closes the connection after each fill; this only guards against one left
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim listeKomut As New SqlCommand
            Dim Adapter As New SqlDataAdapter(listeKomut)
            Dim tblGrid As New DataTable

            listeKomut.Connection = Baglan
            ' MasterName is used as the database prefix. NOLOCK reads without waiting on locks, so
            ' rows that are still uncommitted can appear.
            listeKomut.CommandText = "SELECT * FROM " & MasterName & "..TASKART WITH(NOLOCK)"
            Adapter.Fill(tblGrid)
            ' The double-click pick reads TASKOD, TASUNVAN and four more columns by name, so the
            ' table must contain them.
            GridControl1.DataSource = tblGrid
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handles keys from both the in-place editor and the grid itself.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
            If e.KeyCode = 38 Then   'yukarı ok  38  / Yukarı Sayıfa Geri  33  / Sağ Sayıfa İleri 34 
                ' Up on the first row wraps to the last data row. Handled stops the grid from also
                ' moving focus.
                If GridView1.FocusedRowHandle = 0 Then
                    GridView1.FocusedRowHandle = GridView1.DataRowCount - 1
                    e.Handled = True
                Else

                End If
            ElseIf e.KeyCode = 33 Then
                If GridView1.FocusedRowHandle = 0 Then
                Else

                End If
            ElseIf (e.KeyCode = 40 Or e.KeyCode = 34) And GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then
                GridView1.FocusedRowHandle = 0
                e.Handled = True

            ElseIf e.KeyCode = 13 Then
                ' Enter picks the focused row exactly as a double-click does.
                GridControl1_DoubleClick(sender, e)

            ElseIf e.KeyCode = 27 Then
                Me.Close()
            ElseIf e.KeyCode = 40 Or e.KeyCode = 34 Or e.KeyCode = 38 Or e.KeyCode = 33 Or e.KeyCode = 13 Then

            End If

            Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmListTasiyici_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' In dialog mode the toolbar is hidden.
            If formdialog = True Then
                Bar1.Visible = False
            Else
                Bar1.Visible = True
            End If

            ' The grid layout is saved and restored per user key and under this form's name.
            Dim Grid As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)

            Grid.EventObject(GridView1, Me.Name)
            Dim dbgrid As New ObredexCommon.Obredex.Views.Grid(GridView1, BarManager1)
            dbgrid.ListeAyar(50, True)
            TasiyiciListe()
            Exit Sub
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is picked.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim TasKod As String = GridView1.GetFocusedRowCellValue("TASKOD").ToString.Trim
                Dim TasUnvan As String = GridView1.GetFocusedRowCellValue("TASUNVAN").ToString.Trim
                Dim TasYetkili As String = GridView1.GetFocusedRowCellValue("TASYETKILI").ToString.Trim
                Dim TasVerHesNo As String = GridView1.GetFocusedRowCellValue("TASVERHESNO").ToString.Trim
                Dim TasTcKimlik As String = GridView1.GetFocusedRowCellValue("TASTCKIMLIKNO").ToString.Trim
                Dim TasEkChar1 As String = GridView1.GetFocusedRowCellValue("TASEKCHAR1").ToString.Trim

                If formdialog = True Then
                    Result.Add(New IResult With {.TasKod = TasKod.ToString.Trim,
                                                 .TasUnvan = TasUnvan.ToString.Trim,
                                                 .TasYetkili = TasYetkili.ToString.Trim,
                                                 .TasVerHesNo = TasVerHesNo.ToString.Trim,
                                                 .TasTcKimlikNo = TasTcKimlik.ToString.Trim,
                                                 .TasEkChar1 = TasEkChar1.ToString.Trim})

                    ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                    Me.DialogResult = DialogResult.OK

                Else

                    Dim tanimTasiyici As New FrmTanimTasiyici
                    tanimTasiyici.eskiTasiyici(TasKod)
                    ' The grid keeps its old data after the edit form closes, until btnYenile
                    ' reloads it.
                    tanimTasiyici.ShowDialog()
                End If
            End If

            Exit Sub
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim tanimTasiyici As New FrmTanimTasiyici
            tanimTasiyici.YeniTasiyici()
            tanimTasiyici.ShowDialog()
            Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
            Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmListTasiyici_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle Then
                ' Closing goes ahead only on OK. Any other answer cancels it.
                If Msg.Sor(Msg.AskCloseSave, True) = Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            TasiyiciListe()
            Exit Sub
        Catch ex As Exception

        End Try
    End Sub
End Class
