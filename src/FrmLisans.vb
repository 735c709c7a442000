' Lists license modules in a grid, loaded once when the form is built, and closes on Escape.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex
Imports ObredexLisans

Public Class FrmLisans
    Public Sub New()
        InitializeComponent()
        Dim GridView = New Views.Grid(GridViewLisansListesi)
        GridView.Indicator(50)
        LisansDoldur()
    End Sub
    Public Sub LisansDoldur()
        Try
            Dim obredexLisansConfig = ObredexLisans.Araclar.Islemler.GetObredexLisansConfig
            ' Only modules whose LISANSHARMODULDURUMU is True are bound; any exception while
            ' loading leaves the grid unchanged.
            GridControl1.DataSource = obredexLisansConfig.Moduller.Where(Function(x) x.LISANSHARMODULDURUMU = True)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Fires only while the grid has keyboard focus.
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
