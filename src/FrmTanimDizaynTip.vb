' Lets a user bind report designs to application modules. Each design pairs a read-only SQL query
' with a .repx layout file, a caption and a list of users allowed to use it. The module grid is
' built from the list passed to the constructor. Double-clicking a module loads its designs, and
' double-clicking a design fills the editor and ticks its permitted users. Every database method
' closes and reopens the one shared connection, Baglan, before its own work. So only one command
' or reader uses it at a time, and a call must not overlap another one's open transaction or
' reader.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums.Design
Imports ObredexCommon
Imports ObredexCommon.Obredex.Views
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports System.Text.RegularExpressions

Public Class FrmTanimDizaynTip

    Dim Msg As New Messages(Islemler.ApplicationName)
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim con As New ObredexCommon.Obredex.Convert

    ''' <summary>
    ''' Holds one entry of the module list given to the constructor. Only its Mdl enum value is
    ''' read.
    ''' </summary>
    Public Class DesingList
        Public Property Mdl As Moduller
    End Class

    ''' <summary>
    ''' Each module becomes one row: ID holds the enum value as an Integer and NAME holds its
    ''' description text. The layout combo box is filled before the form loads.
    ''' </summary>
    Public Sub New(MdlList As List(Of DesingList))
        Try
            InitializeComponent()
            Dim dtModul As New DataTable
            dtModul.Columns.Add("ID", GetType(Integer))
            dtModul.Columns.Add("NAME", GetType(String))
            For Each Module1 As DesingList In MdlList
                dtModul.Rows.Add(Module1.Mdl, con.EnumToDescriptionStr(Module1.Mdl))
            Next
            GridControl1.DataSource = dtModul
            DizaynPathList()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the user lookup to the shared user table, storing KULKOD and showing KULADI. It does
    ''' not open the connection; it only closes it if it was left open.
    ''' </summary>
    Public Sub KullaniciGetir()
        Try
            secKullanici.DataSource = Islemler.DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Errors raised while setting up the permission grid are swallowed, so the form still opens.
    ''' </summary>
    Private Sub FrmTanimDizaynTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            KullaniciGetir()
            Dim vGrid As New ObredexCommon.Obredex.Views.Grid(GridViewYetkiListesi)
            vGrid.ListeAyar(50, True)

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' The empty first item stands for "no layout file", which btnTasarim treats as a new design.
    ''' The extension test is case-sensitive, so a file ending in ".REPX" is not listed.
    ''' </summary>
    Sub DizaynPathList()
        Try
            txtDizaynName.Properties.Items.Clear()
            txtDizaynName.Properties.Items.Add("")

            Dim files() As String = IO.Directory.GetFiles(Islemler.Path.DizaynPath)
            For Each fle In files
                Dim xInfo As New IO.FileInfo(fle)
                If xInfo.Extension = ".repx" Then
                    txtDizaynName.Properties.Items.Add(xInfo.Name)
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub Execute()
        Try
            If txtSrg.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Sorgu Giriniz ...", True)
                txtSrg.Focus()
                Return
            ElseIf txtSrg.Text.ToString.IndexOf("@PARAM1") = -1 And txtParam1.Text.Trim <> "" Then
                Msg.Mesaj("Lütfen Sorguya Parametre Bilgisi Ekleyiniz ...", True)
                Return
            ElseIf txtSrg.Text.ToString.IndexOf("@PARAM1") > -1 And txtParam1.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Parametre Belirtiniz ...", True)
                Return
            ElseIf txtSrg.Text.ToString.IndexOf("@PARAM2") = -1 And txtParam2.Text.Trim <> "" Then
                Msg.Mesaj("Lütfen Sorguya Parametre 2 Bilgisi Ekleyiniz ...", True)
                Return
            ElseIf txtSrg.Text.ToString.IndexOf("@PARAM2") > -1 And txtParam2.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Parametre 2 Belirtiniz ...", True)
                Return
            ElseIf txtSrg.Text.ToString.IndexOf("@PARAM3") = -1 And txtParam3.Text.Trim <> "" Then
                Msg.Mesaj("Lütfen Sorguya Parametre 3 Bilgisi Ekleyiniz ...", True)
                Return
            ElseIf txtSrg.Text.ToString.IndexOf("@PARAM3") > -1 And txtParam3.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Parametre 3 Belirtiniz ...", True)
                Return
            ElseIf Regex.IsMatch(txtSrg.Text, "\bDELETE\b", RegexOptions.IgnoreCase) Then
                Msg.Mesaj("Sorgu İçerisinde Silme İşlemi Gerçekleştirilemez ...", True)
                txtSrg.Focus()
                Return
            ElseIf Regex.IsMatch(txtSrg.Text, "\bUPDATE\b", RegexOptions.IgnoreCase) Then
                Msg.Mesaj("Sorgu İçerisinde Update İşlemi Gerçekleştirilemez ...", True)
                txtSrg.Focus()
                Return
            ElseIf Regex.IsMatch(txtSrg.Text, "\bINSERT\b", RegexOptions.IgnoreCase) Then
                Msg.Mesaj("Sorgu İçerisinde Insert İşlemi Gerçekleştirilemez ...", True)
                txtSrg.Focus()
                Return
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Com As New SqlCommand
            Com.Connection = Baglan
            ' A parameter is added only when both its box and its placeholder are filled, which
            ' the checks above have already made sure of.
            If Com.Parameters.Count <> 0 Then Com.Parameters.Clear()
            If txtParam1.Text.Trim <> "" And txtSrg.Text.Trim.IndexOf("@PARAM1") <> -1 Then
                Com.Parameters.AddWithValue("@PARAM1", txtParam1.Text.Trim)
            End If
            If txtParam2.Text.Trim <> "" And txtSrg.Text.Trim.IndexOf("@PARAM2") <> -1 Then
                Com.Parameters.AddWithValue("@PARAM2", txtParam2.Text.Trim)
            End If
            If txtParam3.Text.Trim <> "" And txtSrg.Text.Trim.IndexOf("@PARAM3") <> -1 Then
                Com.Parameters.AddWithValue("@PARAM3", txtParam3.Text.Trim)
            End If
            Com.CommandText = txtSrg.Text.Trim
            ' The query runs in a transaction that is always rolled back, so a statement that
            ' changes data (a drop, a truncate, a procedure) leaves nothing changed.
            Com.Transaction = Baglan.BeginTransaction
            ' The command already carries the transaction, which SqlClient needs because the
            ' connection has a pending local transaction when Fill runs.
            Dim da As New SqlDataAdapter(Com)
            Dim dt As New DataTable
            da.Fill(dt)
            Com.Transaction.Rollback()
            GridControl2.DataSource = dt
            '' Grid üzerinde filter sıfırla 
            If txtParam1.Text.Trim <> "" And txtSrg.Text.Trim.IndexOf("@PARAM1") <> -1 Then
                Com.Parameters.AddWithValue("@PARAM1", txtParam1.Text.Trim)
            End If
            ' Filters left from an earlier result would hide rows of the new one.
            GridView2.ClearColumnsFilter()
            '' Summary de code yaz
            GridView2.Columns(0).SummaryItem.FieldName = dt.Columns(0).ColumnName
            GridView2.Columns(0).SummaryItem.DisplayFormat = "{0:n0}"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' Closing the connection also rolls back a query that failed part way.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query for preview only; Execute reports its own errors.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Execute()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' DataTable is registered as trusted for DevExpress deserialization before a saved layout is
    ''' loaded.
    ''' </summary>
    Private Sub btnTasarim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTasarim.ItemClick
        Try
            DevExpress.Utils.DeserializationSettings.RegisterTrustedClass(GetType(DataTable))
            Execute()
            ' With no rows there is no data to design against, so the designer is not opened.
            If GridView2.DataRowCount = 0 Then Exit Sub
            Dim dErp As New XtraReport
            dErp.DataSource = Nothing
            Dim pth As String = ""
            If txtDizaynName.EditValue Is Nothing Then
                pth = ""
            Else
                pth = txtDizaynName.SelectedItem
            End If
            If pth <> "" Then dErp.LoadLayout(Islemler.Path.DizaynPath & "\" & pth)
            ' The report is named after the layout file, e.g. "Invoice.repx" gives "Invoice". A
            ' new design takes the caption text instead, and an empty caption stops here.
            Dim tx As String = If(pth <> "", System.IO.Path.GetFileNameWithoutExtension(pth), txtDizaynCaption.Text.Trim)
            If tx = "" Then
                Msg.Mesaj("Yeni tasarım açmadan önce Dizayn Tanımı belirtiniz ...", True)
                txtDizaynCaption.Focus()
                Exit Sub
            End If
            dErp.Name = tx
            dErp.DisplayName = tx
            ' The report is bound to the same DataTable just shown in the preview grid.
            dErp.DataSource = GridControl2.DataSource
            DevExpress.XtraReports.UI.XtraReportDesignerExtensions.ShowDesigner(dErp)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads users whose KULFLAG is '1' from the master database. CHECKED is added as a false bit
    ''' column.
    ''' </summary>
    Sub personelGetir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Com As New SqlCommand
            Com.Connection = Baglan
            Com.CommandText = "SELECT 
    KULKOD,KULADI,KULDEPARTMAN,KULGRUPKOD,CAST(0 AS BIT) AS CHECKED
FROM 
    " & Islemler.MasterName & "..TKULDETAY WITH (NOLOCK)
WHERE 
    KULFLAG = '1'"
            Dim da As New SqlDataAdapter(Com)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl4.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Escape in any of these grids or their cell editors closes the form.
    ''' </summary>
    Private Sub GridControl3_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl3.EditorKeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub GridControl3_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl3.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Execute only refreshes the preview grid here; a file, a caption and a confirmation are still
    ''' required before anything is written.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Execute()
            If txtDizaynName.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Dizayn Dosyası Seçiniz ...", True)
                Exit Sub
            End If
            If txtDizaynName.SelectedItem.ToString = "" Then
                Msg.Mesaj("Lütfen Dizayn Dosyası Seçiniz ...", True)
                Exit Sub
            End If
            If txtDizaynCaption.Text.Trim = "" Then

                Msg.Mesaj("Lütfen Dizayn Tanımı Belirtiniz ...", True)
                txtDizaynCaption.Focus()
                Exit Sub
            End If
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then

            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Com As New SqlCommand
            Com.Connection = Baglan
            ' The design and its permissions are saved in one transaction, so a failed insert
            ' keeps the old permission rows.
            Com.Transaction = Baglan.BeginTransaction
            ' An empty txtId means a new record. A non-numeric value makes CInt throw and the save
            ' ends in the Catch.
            Dim id As Integer = If(txtId.Text.Trim = "", 0, CInt(txtId.Text.Trim))
            If Com.Parameters.Count <> 0 Then Com.Parameters.Clear()
            Com.Parameters.AddWithValue("@DESMODUL", txtModul.Text.Trim)
            Com.Parameters.AddWithValue("@DESQUERY", txtSrg.Text.Trim)
            Com.Parameters.AddWithValue("@DESNAME", txtDizaynName.Text.Trim)
            Com.Parameters.AddWithValue("@DESCAPTION", txtDizaynCaption.Text.Trim)
            If id = 0 Then
                Com.CommandText = "INSERT INTO " & Islemler.SirketName & "..OBREDEX_DESIGN(DESMODUL,DESQUERY,DESNAME,DESCAPTION) VALUES(@DESMODUL,@DESQUERY,@DESNAME,@DESCAPTION)
select SCOPE_IDENTITY()"
                ' SCOPE_IDENTITY returns the identity made by this INSERT as a decimal. CInt turns
                ' it into the id that the permission rows use.
                id = CInt(Com.ExecuteScalar)
            Else
                Com.CommandText = "UPDATE " & Islemler.SirketName & "..OBREDEX_DESIGN SET 
DESMODUL=@DESMODUL,DESQUERY=@DESQUERY,DESNAME=@DESNAME,DESCAPTION=@DESCAPTION
WHERE DESID='" & id & "'"
                Com.ExecuteNonQuery()
            End If

            ' Permissions are rebuilt, not merged: every existing row for the design is deleted,
            ' then one row is inserted per selected user. ComD must be given the same transaction,
            ' or SqlClient refuses to run it on this connection.
            Dim ComD As New SqlCommand
            ComD.Connection = Baglan
            ComD.Transaction = Com.Transaction
            ComD.CommandText = "DELETE FROM " & Islemler.SirketName & "..TDESIGNYETKI WHERE TDESYETKIDESID=@DESID"
            ComD.Parameters.AddWithValue("@DESID", id)
            ComD.ExecuteNonQuery()
            ComD.Parameters.Clear()

            ' The loop below walks visible rows only, so the find box and column filters are
            ' cleared first. Otherwise selected users hidden by a filter would lose their
            ' permission.
            GridViewYetkiListesi.ClearFindFilter()
            GridViewYetkiListesi.ClearColumnsFilter()
            GridViewYetkiListesi.FocusedColumn = GridViewYetkiListesi.VisibleColumns(0)
            GridViewYetkiListesi.Focus()

            GridViewYetkiListesi.FocusedRowHandle = -1
            For ix As Integer = 0 To GridViewYetkiListesi.RowCount - 1
                If GridViewYetkiListesi.IsRowSelected(ix) Then
                    Dim KULKOD As String = GridViewYetkiListesi.GetRowCellValue(ix, "KULKOD").ToString

                    ' The grid's DELETE command, ComD, is reused no further; Com is reused with
                    ' new text and parameters for each insert, still inside the same transaction.
                    Com.CommandText = "INSERT INTO " & Islemler.SirketName & "..TDESIGNYETKI (TDESYETKIKULKOD, TDESYETKIDESID, TDESYETKIIZIN) VALUES(@KULKOD, @DESID, @IZIN)"
                    Com.Parameters.Clear()
                    Com.Parameters.AddWithValue("@KULKOD", KULKOD)
                    Com.Parameters.AddWithValue("@DESID", id)
                    Com.Parameters.AddWithValue("@IZIN", True)
                    Com.ExecuteNonQuery()
                End If
            Next
            Com.Transaction.Commit()

            ' Keeping the new id in txtId makes the next save of this form an UPDATE instead of a
            ' second INSERT.
            txtId.Text = id.ToString
            btnSil.Enabled = True
            Msg.Mesaj(Msg.Saved, False)
            ' The design list is reloaded for the module still focused in the module grid.
            DizaynList()
        Catch ex As Exception
            ' Closing the connection rolls back a save that failed part way.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The permission rows are deleted before the design row, and both deletes share one
    ''' transaction.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Dim tran As SqlTransaction = Nothing

        Try
            Dim desId As Integer
            ' An empty, non-numeric, zero or negative id means no saved design is loaded, so
            ' nothing is deleted.
            If Not Integer.TryParse(txtId.Text.Trim, desId) OrElse desId <= 0 Then
                Msg.Mesaj("Lütfen silinecek dizayn kaydını seçiniz ...", True)
                Exit Sub
            End If

            If Msg.Sor("Seçili dizayn kaydı ve kullanıcı yetkileri silinecektir. Devam etmek istiyor musunuz?", False) <> DialogResult.OK Then
                Exit Sub
            End If

            If Baglan.State <> ConnectionState.Open Then Baglan.Open()
            tran = Baglan.BeginTransaction()

            Dim etkilenenSatir As Integer
            Using ComD As New SqlCommand("DELETE FROM " & Islemler.SirketName & "..TDESIGNYETKI WHERE TDESYETKIDESID=@DESID", Baglan, tran)
                ComD.Parameters.AddWithValue("@DESID", desId)
                ComD.ExecuteNonQuery()
            End Using

            Using Com As New SqlCommand("DELETE FROM " & Islemler.SirketName & "..OBREDEX_DESIGN WHERE DESID=@DESID", Baglan, tran)
                Com.Parameters.AddWithValue("@DESID", desId)
                etkilenenSatir = Com.ExecuteNonQuery()
            End Using

            ' If no design row was deleted, the exception makes the Catch roll back, so the
            ' permission rows deleted just before are restored.
            If etkilenenSatir = 0 Then
                Throw New InvalidOperationException("Silinecek dizayn kaydı bulunamadı.")
            End If

            tran.Commit()
            ' Clearing tran after Commit keeps the Catch from rolling back a transaction that is
            ' already committed.
            tran = Nothing

            Yeni()
            DizaynList()
            Msg.Mesaj("Dizayn kaydı ve bağlı kullanıcı yetkileri silindi.", False)
        Catch ex As Exception
            If tran IsNot Nothing Then
                ' A failing rollback is ignored so that the original error is the one shown.
                Try
                    tran.Rollback()
                Catch
                End Try
            End If
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clears the design fields and disables delete. txtModul and txtBaslik are kept, so a new
    ''' design stays under the current module. The user grid is reloaded with all permissions
    ''' cleared.
    ''' </summary>
    Sub Yeni()
        Try
            txtDizaynCaption.Text = ""
            txtDizaynName.Text = ""
            txtParam1.Text = ""
            txtParam2.Text = ""
            txtParam3.Text = ""
            txtSrg.Text = ""
            txtId.Text = ""
            btnSil.Enabled = False
            personelGetir()
            txtSrg.Focus()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Yeni()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' DizaynList reads the focused module row itself, so it runs before the module boxes are
    ''' filled. Yeni then clears any design that was open from another module.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try

            If GridView1.FocusedRowHandle >= 0 Then
                DizaynList()
                Yeni()
                txtModul.Text = GridView1.GetFocusedRowCellValue("ID").ToString.Trim
                txtBaslik.Text = GridView1.GetFocusedRowCellValue("NAME").ToString.Trim
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Filters by the module ID focused in GridView1. With no focused row, GetFocusedRowCellValue
    ''' gives Nothing and ToString throws, which is reported by the Catch.
    ''' </summary>
    Sub DizaynList()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Com As New SqlCommand
            Com.Connection = Baglan
            Com.CommandText = "select * from " & Islemler.SirketName & "..OBREDEX_DESIGN WITH(NOLOCK)
WHERE DESMODUL=@DESMODUL"
            Com.Parameters.AddWithValue("@DESMODUL", GridView1.GetFocusedRowCellValue("ID").ToString.Trim)
            Dim da As New SqlDataAdapter(Com)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl3.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one design by DESID, then marks the users who may use it.
    ''' </summary>
    Private Sub GridControl3_DoubleClick(sender As Object, e As EventArgs) Handles GridControl3.DoubleClick
        Try

            If GridView3.FocusedRowHandle >= 0 Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim Com As New SqlCommand
                Com.Connection = Baglan
                Com.CommandText = "select * from " & Islemler.SirketName & "..OBREDEX_DESIGN WHERE DESID=@DESID"
                Com.Parameters.AddWithValue("@DESID", GridView3.GetFocusedRowCellValue("DESID").ToString.Trim)
                ' The reader must be closed before the adapter below uses the same connection,
                ' since the connection allows only one open reader at a time here.
                Dim da As SqlDataReader = Com.ExecuteReader
                If da.Read Then
                    txtId.Text = da("DESID").ToString.Trim
                    btnSil.Enabled = True
                    txtDizaynCaption.Text = da("DESCAPTION").ToString.Trim
                    ' The layout combo box is set by the stored file name. A name no longer in the
                    ' folder list selects nothing.
                    txtDizaynName.SelectedItem = da("DESNAME").ToString.Trim
                    txtSrg.Text = da("DESQUERY")
                    da.Close()
                Else
                    da.Close()
                    Msg.Mesaj("Dizayn Tipi Bulunamadı ...", True)
                End If

                GridViewYetkiListesi.ClearSelection()

                Dim dt As New DataTable
                ' The adapter keeps a reference to Com, so the text and parameters set after this
                ' line are the ones Fill uses.
                Dim da2 As New SqlDataAdapter(Com)
                Com.Connection = Baglan
                Com.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TDESIGNYETKI WHERE TDESYETKIDESID=@DESID"
                Com.Parameters.Clear()
                Com.Parameters.AddWithValue("@DESID", txtId.Text)
                da2.Fill(dt)

                ' Each permission row is matched against every user row by KULKOD, and every match
                ' is selected. The stored code is trimmed but the grid's code is not, so trailing
                ' spaces in the grid prevent a match.
                For ix As Integer = 0 To dt.Rows.Count - 1
                    Dim KULKOD As String = dt.Rows(ix).Item("TDESYETKIKULKOD").ToString.Trim
                    For i As Integer = 0 To GridViewYetkiListesi.DataRowCount - 1

                        If GridViewYetkiListesi.GetRowCellValue(i, "KULKOD").ToString = KULKOD Then
                            GridViewYetkiListesi.SelectRow(i)
                        End If

                    Next
                Next
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtDizaynName_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDizaynName.ButtonClick
        Try
            ' Only the button with index 1 rescans the layout folder; other buttons do nothing
            ' here.
            If e.Button.Index = 1 Then
                DizaynPathList()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Me.Close()
    End Sub
End Class
