' Edits one folder path for each module and subject pair of the selected company. On load it adds
' a company lookup to the toolbar, builds a label and a folder-picker editor for every entry of
' PathDefinitions, and fills the lookup with companies whose databases exist on the server.
' Choosing a company reads that database's TPATH rows into the editors, matched by the same module
' and subject key used to build them. Saving runs the path manager's Delete and then Create, with
' one row per definition, inside one transaction. Three flags work together: yukleniyor mutes
' change tracking while code fills editors, bekle marks unsaved user edits, and yuklendi blocks
' saving until a read has finished.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.TTech
Imports ObredexCommon.Obredex.Data.TTech.Manage
Imports ObredexCommon.Obredex.Data.TTech.Models
Imports ObredexCommon.Obredex.Enums

Public Class FrmTanPath
    ''' <summary>
    ''' SirketAdi, PathGetir and the save handler all share this connection; each closes it if it is
    ''' open, opens it, and closes it again in Finally.
    ''' </summary>
    Public Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>
    ''' Set by any user edit and cleared after a clear, a completed read or a committed save;
    ''' btnYeni asks for confirmation only while it is true.
    ''' </summary>
    Dim bekle As Boolean = False
    ''' <summary>
    ''' True while code writes into the editors, so Path_EditValueChanged ignores those changes and
    ''' bekle stays false.
    ''' </summary>
    Dim yukleniyor As Boolean = False
    ''' <summary>
    ''' True only after the selected company's paths were read completely.
    ''' </summary>
    Dim yuklendi As Boolean = False
    ''' <summary>
    ''' Created in code, not by the designer; because the field is WithEvents, assigning it attaches
    ''' secSirket_EditValueChanged.
    ''' </summary>
    Private WithEvents secSirket As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' Keyed by PathKey; Dictionary.Add throws on a repeated key, so every module and subject pair
    ''' in PathDefinitions must be distinct.
    ''' </summary>
    Private ReadOnly PathEditors As New Dictionary(Of String, ButtonEdit)()
    ''' <summary>
    ''' List order sets the row order, the tab order and the order of saved rows; Konu defaults to
    ''' 1, so a module with several paths numbers its extra paths 2, 3 and so on.
    ''' </summary>
    Private ReadOnly PathDefinitions As New List(Of PathDefinition) From {
        New PathDefinition("Ürün Doküman Path", Moduller.Stok),
        New PathDefinition("Cari Doküman Path", Moduller.Cari),
        New PathDefinition("Kasa Doküman Path", Moduller.Kasa),
        New PathDefinition("Banka Doküman Path", Moduller.Banka),
        New PathDefinition("Servis Doküman Path", Moduller.Servis),
        New PathDefinition("CRM Doküman Path", Moduller.CRM),
        New PathDefinition("Dizayn Path", Moduller.Dizayn),
        New PathDefinition("Kurumsal Raporlama Path", Moduller.KRS),
        New PathDefinition("Lantek Dosya Path", Moduller.LantekDosyaKonumlari),
        New PathDefinition("Lantek Müşteri Dosya Path", Moduller.LantekDosyaKonumlari, 2),
        New PathDefinition("Kalite Doküman Path", Moduller.Kalite),
        New PathDefinition("Kalite DOF Path", Moduller.Kalite, 2),
        New PathDefinition("Kalite NDT Path", Moduller.Kalite, 3),
        New PathDefinition("Kalite Toplantı Path", Moduller.Kalite, 4),
        New PathDefinition("Kalite Sertifika Path", Moduller.Kalite, 5),
        New PathDefinition("Kalite Kalibrasyon Path", Moduller.Kalite, 6),
        New PathDefinition("Kalite Bakım Path", Moduller.Kalite, 7),
        New PathDefinition("Kalite Isıl Doküman Path", Moduller.IsilIslem, 1),
        New PathDefinition("Kalite Isıl İş Emri Path", Moduller.IsilIslem, 2),
        New PathDefinition("Fuar Doküman Path", Moduller.Fuar),
        New PathDefinition("Online Mutabakat Path", Moduller.OnlineMutabakat),
        New PathDefinition("İşe Alım Path", Moduller.IseAlim),
        New PathDefinition("İnsan Kaynakları Path", Moduller.InsanKaynaklari),
        New PathDefinition("Satınalma Path", Moduller.SatinAlma),
        New PathDefinition("Üretim Reçete Doküman Path", Moduller.Uretim),
        New PathDefinition("Üretim Emri Doküman Path", Moduller.Uretim, 2),
        New PathDefinition("Sipariş Path", Moduller.Siparis),
        New PathDefinition("Sipariş Şikayet Path", Moduller.Siparis, 2),
        New PathDefinition("Teklif Path", Moduller.Teklif),
        New PathDefinition("Servis Teklif Path", Moduller.ServisTeklif),
        New PathDefinition("Bildirim Path", Moduller.Bildirim),
        New PathDefinition("MAG Teknik Servis Doküman Path", Moduller.MAGTechnik),
        New PathDefinition("Parti Path", Moduller.Parti)
    }

    ''' <summary>
    ''' One immutable caption plus the module and subject pair that identifies a stored path row.
    ''' </summary>
    Private Class PathDefinition
        Public ReadOnly Property Baslik As String
        Public ReadOnly Property Modul As Moduller
        Public ReadOnly Property Konu As Integer

        Public Sub New(yeniBaslik As String, yeniModul As Moduller, Optional yeniKonu As Integer = 1)
            Me.Baslik = yeniBaslik
            Me.Modul = yeniModul
            Me.Konu = yeniKonu
        End Sub
    End Class

    Private Sub FrmTanPath_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            HazirlaSirketSecimi()
            ' Editors are built before the company list is filled, so PathGetir always finds its
            ' keys in PathEditors.
            PathKontrolleriniOlustur()
            SirketAdi()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BtnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Path_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim FolderBrowserDialog1 As New FolderBrowserDialog
            FolderBrowserDialog1.Description = "Lütfen Dosya Konumunu Seçiniz ..."
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Setting Text raises EditValueChanged, and with yukleniyor false that marks the
                ' form as edited.
                TryCast(sender, ButtonEdit).Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Path_EditValueChanged(sender As Object, e As EventArgs)
        If yukleniyor Then
            Exit Sub
        End If

        bekle = True
    End Sub

    ''' <summary>
    ''' The guard makes repeat calls do nothing; the new item takes the next MaxItemId, which is
    ''' then advanced so later items do not reuse that id.
    ''' </summary>
    Private Sub HazirlaSirketSecimi()
        If secSirket IsNot Nothing Then
            Exit Sub
        End If

        secSirket = New DevExpress.XtraBars.BarEditItem
        secSirket.Caption = "Şirket"
        secSirket.Edit = RepositoryItemLookUpEdit1
        secSirket.EditWidth = 180
        secSirket.Id = BarManager1.MaxItemId
        secSirket.Name = "secSirket"
        BarManager1.MaxItemId += 1
        BarManager1.Items.Add(secSirket)
        Bar1.AddItem(secSirket)
    End Sub

    Private Sub PathKontrolleriniOlustur()
        yukleniyor = True

        Try
            ' ToList takes a snapshot because removing items from Controls while enumerating it
            ' directly would break the enumeration.
            For Each mevcut As Control In Me.Controls.OfType(Of Control)().ToList()
                If TypeOf mevcut Is ButtonEdit OrElse TypeOf mevcut Is LabelControl Then
                    Me.Controls.Remove(mevcut)
                    mevcut.Dispose()
                End If
            Next

            PathEditors.Clear()

            Dim scrollContainer As New XtraScrollableControl()
            scrollContainer.Dock = DockStyle.Fill
            scrollContainer.Name = "pathContainer"
            scrollContainer.Padding = New Padding(10)
            Me.Controls.Add(scrollContainer)
            scrollContainer.BringToFront()

            ' Rows are 26 px apart starting at 12, and each label sits 3 px lower to line up with
            ' its editor: the third row's editor is at y 64 and its label at 67.
            Dim yConum As Integer = 12
            Dim tabIndex As Integer = 0
            For Each def As PathDefinition In PathDefinitions
                Dim lbl As New LabelControl
                lbl.Location = New Point(10, yConum + 3)
                lbl.Name = "lbl" & PathKey(def.Modul, def.Konu)
                lbl.Size = New Size(155, 13)
                lbl.Text = def.Baslik
                scrollContainer.Controls.Add(lbl)

                Dim txt As New ButtonEdit()
                txt.EnterMoveNextControl = True
                txt.Location = New Point(175, yConum)
                ' The "|" in the key is replaced in the control name, so module value 5 with
                ' subject 3 becomes "txtPath5_3".
                txt.Name = "txtPath" & PathKey(def.Modul, def.Konu).Replace("|", "_")
                txt.Properties.AutoHeight = False
                txt.Properties.Buttons.Clear()
                txt.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph))
                txt.Size = New Size(470, 20)
                txt.TabIndex = tabIndex
                AddHandler txt.ButtonClick, AddressOf Path_ButtonClick
                AddHandler txt.EditValueChanged, AddressOf Path_EditValueChanged
                scrollContainer.Controls.Add(txt)

                PathEditors.Add(PathKey(def.Modul, def.Konu), txt)

                yConum += 26
                tabIndex += 1
            Next

            ' Grows the form to at least 675 by 520 but never shrinks a larger size.
            Me.ClientSize = New Size(Math.Max(Me.ClientSize.Width, 675), Math.Max(Me.ClientSize.Height, 520))
        Finally
            yukleniyor = False
        End Try
    End Sub

    Private Function PathKey(modul As Moduller, konu As Integer) As String
        ' Module value 5 with subject 2 gives "5|2"; building, reading and saving all use this
        ' key, so they agree on which editor belongs to which row.
        Return CInt(modul).ToString() & "|" & konu.ToString()
    End Function

    Sub Yeni()
        Try
            ' The editors are cleared under yukleniyor so the clearing is not counted as an edit,
            ' and bekle is then reset.
            yukleniyor = True
            For Each edit As ButtonEdit In PathEditors.Values
                edit.Text = ""
            Next
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            yukleniyor = False
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' A save needs a company picked and its paths read whole (yuklendi).
            If String.IsNullOrWhiteSpace(Islemler.SirketName) OrElse Not yuklendi Then
                Throw New Exception("Lütfen şirket seçimi yapınız ...")
            End If

            ' Nothing is written unless the user confirms.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
                ' Closing first keeps Open from failing on a connection that is already open.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim ComKayit As New SqlCommand
                ComKayit.Connection = Baglan
                Dim TraKayit As SqlTransaction = Baglan.BeginTransaction()
                ComKayit.Transaction = TraKayit
                Try
                    Dim pathManager As New ManagePath(ComKayit)
                    Dim paths As New List(Of ModelPath)()
                    ' Delete and Create run in the same transaction, so a failure in either rolls
                    ' back the delete as well.
                    pathManager.Delete()

                    For Each definition As PathDefinition In PathDefinitions
                        ' Every definition produces a row, including blank paths, which are saved
                        ' as empty strings after Trim.
                        Dim edit As ButtonEdit = PathEditors(PathKey(definition.Modul, definition.Konu))
                        paths.Add(New ModelPath() With {
                            .PATHMODUL = CInt(definition.Modul),
                            .PATH = edit.Text.Trim(),
                            .PATHKONU = definition.Konu
                        })
                    Next

                    pathManager.Create(paths)
                    TraKayit.Commit()
                    ' bekle is cleared only after Commit succeeds, so a failed save still counts
                    ' as unsaved.
                    bekle = False
                    Msg.Mesaj(Msg.Saved, False)
                Catch ex As Exception
                    Try
                        ' A failing Rollback is swallowed so that the original error is the one
                        ' Msg.Hata shows.
                        TraKayit.Rollback()
                    Catch
                    End Try
                    Msg.Hata(ex)
                Finally
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End Try
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub SirketAdi()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' Lists companies from the master SIRKET table whose SIRDBNAME matches an existing
            ' database name under Turkish_BIN collation, ordered by code.
            Cmd.CommandText = "SELECT SIRKOD, SIRDBNAME FROM " & Islemler.MasterName & "..SIRKET " & vbLf &
                "WITH(NOLOCK) WHERE (SELECT COUNT(*) FROM sys.databases where name=SIRDBNAME Collate Turkish_BIN)>0" & vbLf &
                "ORDER BY SIRKOD"
            Dim da As New SqlDataAdapter(Cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            RepositoryItemLookUpEdit1.DataSource = dt

            RepositoryItemLookUpEdit1.DisplayMember = "SIRKOD"
            ' The database name is the value member, so secSirket.EditValue, and with it
            ' PathGetir's argument, is a database name, not the displayed code.
            RepositoryItemLookUpEdit1.ValueMember = "SIRDBNAME"
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Confirmation is asked only when the user has unsaved edits.
            If bekle Then
                If Msg.Sor(Msg.AskNew, False) = Windows.Forms.DialogResult.OK Then
                    Yeni()
                End If
            Else
                Yeni()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub PathGetir(sirket As String)
        Try
            ' The company is recorded before the read, but a save is refused until the read
            ' completes.
            yuklendi = False
            Islemler.SirketName = sirket
            ' Clearing first means that paths missing from TPATH show empty instead of the
            ' previous company's values.
            Yeni()
            yukleniyor = True
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' The database name is bracket-quoted with "]" doubled, so the whole name stays a
            ' single identifier.
            Cmd.CommandText = "SELECT * FROM [" & Islemler.SirketName.Replace("]", "]]") & "]..[TPATH] WITH(NOLOCK)"
            Dim dr As SqlDataReader = Cmd.ExecuteReader
            While dr.Read
                ' A row whose key has no editor is skipped; a non-numeric module or subject value
                ' throws, goes to Catch and leaves yuklendi false.
                Dim key As String = PathKey(CType(dr("PATHMODUL").ToString, Moduller), CType(dr("PATHKONU").ToString, Integer))
                If PathEditors.ContainsKey(key) Then
                    PathEditors(key).Text = dr("PATH").ToString.Trim()
                End If
            End While
            dr.Close()
            ' Reached only after every row has been read, which is the only way saving becomes
            ' allowed.
            yuklendi = True
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            yukleniyor = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub secSirket_EditValueChanged(sender As Object, e As EventArgs) Handles secSirket.EditValueChanged
        Try
            ' When the lookup is cleared, nothing is read and the editors and flags stay as they
            ' were.
            If secSirket.EditValue Is Nothing Then
                Exit Sub
            End If

            PathGetir(secSirket.EditValue.ToString().Trim())
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
