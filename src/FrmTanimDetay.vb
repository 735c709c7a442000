' Edits the ordered list of heading codes kept in the BASLIKTAN table for one module and one
' subject, using an editable grid. The constructor stores the module and subject, Load fills the
' grid with the matching rows and adds blank rows for typing, and the save button swaps the stored
' list for the grid contents inside one transaction. The Bekle flag records unsaved changes. Cell
' edits and row deletes set it, a successful save clears it, and FormClosing checks it. A single
' connection field is opened and closed around each database step.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums

Public Class FrmTanimDetay
    Private Modul As Moduller
    ''' <summary>
    ''' Konu equal to 1 selects BASKONU value 13 and the " Kart" title suffix. Any other value
    ''' selects 23 and " Fiş".
    ''' </summary>
    Private Konu As Integer
    ''' <summary>
    ''' Built from the shared command's connection string and reopened for each load or save, never
    ''' held open between them.
    ''' </summary>
    Private Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' True while the grid holds changes that have not been saved, so closing the form asks for
    ''' confirmation first.
    ''' </summary>
    Private Bekle As Boolean = False
    Dim Msg As New Messages
    Public Sub New(Mdl As Moduller, fkonu As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        Modul = Mdl
        Konu = fkonu
        ' Add any initialization after the InitializeComponent() call.
        Select Case Modul
            Case Moduller.Stok
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Stok)
            Case Moduller.Cari
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Cari)
            Case Moduller.Fatura
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Fatura)
            Case Moduller.Muhasebe
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Muhasebe)
            Case Moduller.CekSenet
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.CekSenet)
            Case Moduller.Siparis
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Siparis)
            Case Moduller.Uretim
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Uretim)
            Case Moduller.Banka
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Banka)
            Case Moduller.Kasa
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Kasa)
            Case Moduller.Fatura2
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Fatura2)
            Case Moduller.Irsaliye
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Irsaliye)
            Case Moduller.Satinalma
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Satinalma)
            Case Moduller.Teklif
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Teklif)
            Case Moduller.Depo
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Depo)
            Case Moduller.Servis
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.Servis)
            Case Moduller.ServisTeklif
                Dim FLT = GetType(Obredex.Enums.Eta.BaslitanKonu.ServisTeklif)
            Case Else
        End Select
        ' For example, Modul Stok with Konu 1 gives the title "Stok Kart Detay Bilgi Başlık
        ' Tanımlama".
        Text = Modul.ToString & If(Konu = 1, " Kart", " Fiş") & " Detay Bilgi Başlık Tanımlama"
    End Sub

    ''' <summary>
    ''' Handles keys both on the grid and inside an open cell editor. Escape closes through
    ''' FormClosing, so the unsaved-changes prompt still applies.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.Control = True AndAlso e.KeyCode = Keys.Insert Then
                GridViewDetay.AddNewRow()
            End If

            If e.Control = True AndAlso e.KeyCode = Keys.Delete Then
                GridViewDetay.DeleteRow(GridViewDetay.FocusedRowHandle)
                ' A deleted row changes what will be saved, so it is marked like an edited cell.
                Bekle = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FrmTanimDetay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim Grids As New Obredex.Views.Grid(GridViewDetay)
            Grids.VeriListeAyar(50)
            Dim Layout As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Layout.EventObject(GridViewDetay, Name)
            ' Closing first avoids the exception SqlConnection.Open throws on a connection that is
            ' already open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut0 As New SqlClient.SqlCommand
            komut0.Connection = Baglan
            ' Sorting by BASITEMNO shows the rows in their saved order, which the save step
            ' renumbers from 1.
            komut0.CommandText = "Select * from " + Islemler.SirketName + "..BASLIKTAN With(NOLOCK) WHERE BASMODUL='" & Modul & "' AND BASKONU='" & If(Konu = 1, 13, 23) & "' ORDER BY BASITEMNO"
            Dim adap0 As New SqlDataAdapter(komut0)
            Dim table As New DataTable
            adap0.Fill(table)
            GridControl1.DataSource = table
            Baglan.Close()
            ' The loop runs with i from 0 to 20, so it appends 21 blank rows. Rows whose BASKOD
            ' stays empty are skipped on save.
            Dim i As Integer = 0
            Do
                GridViewDetay.AddNewRow()
                i += 1
            Loop Until i > 20
            GridViewDetay.FocusedRowHandle = 0
            GridViewDetay.FocusedColumn = GridViewDetay.Columns("BASKONU")
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                ' Shifting the focused row ends editing of the current row, so its last entry is
                ' included in the values read below.
                GridViewDetay.FocusedRowHandle = -1
                GridViewDetay.MoveNext()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim komut1 As New SqlClient.SqlCommand
                komut1.Connection = Baglan
                ' The delete and every insert share this transaction, so a failure part way
                ' through keeps the previous list intact.
                Dim Trans As SqlTransaction = Baglan.BeginTransaction
                komut1.Transaction = Trans
                Try
                    ' Every existing row for this module and subject is removed first, which makes
                    ' the save a full replacement of the list.
                    komut1.CommandText = "delete from " + Islemler.SirketName + "..BASLIKTAN WHERE BASMODUL='" & Modul & "' AND BASKONU='" & If(Konu = 1, 13, 23) & "'"
                    komut1.ExecuteNonQuery()

                    ' Only rows with a code are numbered. For grid codes "A", "", "B", the item
                    ' numbers are 1 and 2, so blank or deleted rows leave no gaps.
                    Dim Itemno As Integer = 0
                    For i = 0 To GridViewDetay.DataRowCount - 1
                        Dim kod As String = GridViewDetay.GetRowCellValue(i, "BASKOD").ToString.Trim
                        If kod <> "" Then
                            Itemno += 1
                            ' BASACIKTIP is always stored as 1. The code and length come from the
                            ' row through the parameters below.
                            komut1.CommandText = "INSERT INTO " + Islemler.SirketName + "..BASLIKTAN
(BASMODUL,BASKONU,BASITEMNO,BASKOD,BASACIKTIP,BASACIKBOY) VALUES('" & Modul & "','" & If(Konu = 1, 13, 23) & "',
'" & Itemno & "',
@BASKOD,'" & 1 & "',@BASACIKBOY)"
                            ' The same command object is reused for every row, so the previous
                            ' row's parameters must be removed before adding new ones.
                            komut1.Parameters.Clear()
                            komut1.Parameters.AddWithValue("@BASKOD", GridViewDetay.GetRowCellValue(i, "BASKOD").ToString.Trim)
                            komut1.Parameters.AddWithValue("@BASACIKBOY", GridViewDetay.GetRowCellValue(i, "BASACIKBOY").ToString.Trim)
                            komut1.ExecuteNonQuery()

                        Else

                        End If
                    Next

                    Trans.Commit()


                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' Clearing Bekle after the commit lets the form close without asking again.
                    GridViewDetay.FocusedRowHandle = 0
                    Bekle = False
                Catch ex As Exception
                    ' Undoes the delete along with any inserts already run, restoring the stored
                    ' list.
                    Trans.Rollback()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Hata(ex)
                End Try
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewDetay_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewDetay.CellValueChanged
        Try
            Bekle = True
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' With unsaved changes, closing goes ahead only when the user answers OK, and any other answer
    ''' keeps the form open. Without changes, it closes directly.
    ''' </summary>
    Private Sub FrmTanimDetay_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
