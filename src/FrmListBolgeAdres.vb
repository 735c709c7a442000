' Shows a picker dialog that lists the distinct region names stored in the master database BOLGE
' table at one of three levels (country, province or district), the level being fixed by the
' constructor. On load the single grid column, its summary and the title are set for that level,
' and the matching list method fills the grid through the shared command. Double-click or Enter on
' a focused data row appends the picked value to Result and sets DialogResult to OK, which ends a
' modal ShowDialog; Escape closes without a pick.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Views

Public Class FrmListBolgeAdres
    Public Enum Bolge
        Ulke = 1
        Il
        Ilce
    End Enum
    ''' <summary>
    ''' Set only in the constructors; Load and the double-click handler both branch on it.
    ''' </summary>
    Dim Flag As Bolge
    Public Class IResult
        Public Property BolgeUlke As String
        Public Property BolgeIl As String
        Public Property BolgeIlce As String
    End Class
    ''' <summary>
    ''' Each pick adds one entry in which only the property for the current level is filled; the
    ''' other two stay Nothing.
    ''' </summary>
    Public Result As New List(Of IResult)
    Dim Ulke As String
    Dim Il As String
    Dim komut As SqlClient.SqlCommand = Command
    Dim Msg As New Obredex.Editors.Messages
    ''' <summary>
    ''' _UlkeIl is the parent filter: a country name when _bolge is Il, a province name when it is
    ''' Ilce, and ignored for Ulke.
    ''' </summary>
    Public Sub New(_UlkeIl As String, _bolge As Bolge)
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra gerekli ilk başlatmaları yapın.
        Me.Flag = _bolge
        If Me.Flag = Bolge.Il Then
            Ulke = _UlkeIl
        ElseIf Me.Flag = Bolge.Ilce Then
            Il = _UlkeIl
        End If
    End Sub
    ''' <summary>
    ''' Without arguments the form lists countries.
    ''' </summary>
    Public Sub New()
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra gerekli ilk başlatmaları yapın.
        Me.Flag = Bolge.Ulke
    End Sub
    Private Sub FrmListBolgeAdres_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim View As New ObredexCommon.Obredex.Views.Grid(GridView1)
            View.Indicator()
            Dim SaveRestore As New Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, KulKod)
            ' The layout key includes Flag, so each of the three levels keeps its own saved grid
            ' layout.
            SaveRestore.EventObject(GridView1, Name.ToString & Flag)

            Select Case Flag
                Case Bolge.Ulke
                    Me.GridColumn1.Caption = "Ülke"
                    Me.GridColumn1.FieldName = "BOLGEULKE"
                    Me.Text = "Ülke"
                    Me.ListUlke()
                Case Bolge.Il
                    Me.GridColumn1.Caption = "İl"
                    Me.GridColumn1.FieldName = "BOLGEIL"
                    Me.Text = "İl"
                    Me.ListIl()
                Case Bolge.Ilce
                    Me.GridColumn1.Caption = "İlçe"
                    Me.GridColumn1.FieldName = "BOLGEADI"
                    Me.Text = "İlçe"
                    Me.ListIlce()
            End Select
            ' Keeps the footer summary bound to whichever field was chosen for the column above.
            GridColumn1.SummaryItem.FieldName = GridColumn1.FieldName
            Me.Text = Me.Text & " Listesi"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub ListUlke()
        Try
            ' GROUP BY yields each country once, with no filter.
            komut.CommandText = "select BOLGEULKE from " & MasterName & "..BOLGE with(nolock) GROUP BY BOLGEULKE"
            DataFill.View(Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub ListIl()
        Try
            ' Rows with an empty province name are left out, and GROUP BY makes names distinct; a
            ' Nothing country is sent as an empty string.
            komut.CommandText = "select BOLGEIL from " & MasterName & "..BOLGE with(nolock) WHERE BOLGEULKE=@Ulke and BOLGEIL<>'' GROUP BY BOLGEIL "
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@Ulke", If(Ulke, ""))
            DataFill.View(Command, GridControl1)
            ' Parameters are cleared on both the success and the error path, so @Ulke does not
            ' stay on the shared command for a later query.
            komut.Parameters.Clear()
        Catch ex As Exception
            komut.Parameters.Clear()
            Msg.Hata(ex)
        End Try
    End Sub

    Sub ListIlce()
        Try
            ' Unlike ListIl there is no empty-name filter, so a blank district can appear in the
            ' list.
            komut.CommandText = "select BOLGEADI from  " & MasterName & "..BOLGE with(nolock) WHERE BOLGEIL=@Il GROUP BY BOLGEADI"
            komut.Parameters.Clear()
            komut.Parameters.AddWithValue("@Il", If(Il, ""))
            DataFill.View(Command, GridControl1)
            komut.Parameters.Clear()
        Catch ex As Exception
            komut.Parameters.Clear()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Using Export As New FrmExport(GridView1, Name)
                Export.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim Secilen As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Select Case Flag
                Case Bolge.Ulke
                    ' A negative handle means no data row is focused, so nothing is added and the
                    ' dialog stays open.
                    If GridView1.FocusedRowHandle >= 0 Then
                        Result.Add(New IResult With {.BolgeUlke = Secilen("BOLGEULKE")})
                        DialogResult = DialogResult.OK
                    End If
                Case Bolge.Il
                    If GridView1.FocusedRowHandle >= 0 Then
                        Result.Add(New IResult With {.BolgeIl = Secilen("BOLGEIL")})
                        DialogResult = DialogResult.OK
                    End If
                Case Bolge.Ilce
                    If GridView1.FocusedRowHandle >= 0 Then
                        Result.Add(New IResult With {.BolgeIlce = Secilen("BOLGEADI")})
                        DialogResult = DialogResult.OK
                    End If
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click logic so keyboard and mouse picks behave the same.
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
