Imports ObredexCommon
Imports ObredexCariForms
Imports ObredexStokForms
Imports ObredexFaturaForms
Imports ObredexBankaForms
Imports ObredexKasaForms
Imports DevExpress.XtraEditors.Controls
Imports ObredexCrmForms
Imports ObredexCommon.Obredex.Enums

''' <summary>
''' Renames the key code of one record in the module picked at construction (current account, stock,
''' service, bank account or cash box) and logs the change. The old code can be typed, searched on
''' leaving the field, or picked from a list. Saving checks that the old code exists and the new one
''' does not. It then runs the module's rename query and inserts the log row in one transaction.
''' </summary>
Public Class FrmKodDegisiklik
    ''' <summary>
    ''' Set once in the constructor. Every handler branches on it to pick the table, the key column,
    ''' the rename query and the list form, so one form class serves all modules.
    ''' </summary>
    Dim Modul As Obredex.Enums.Moduller
    ''' <summary>
    ''' Set True whenever either code field changes or the old-code field is left, and set back to
    ''' False only after a committed save.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' A separate connection built from the shared command's connection string. Both the save and
    ''' the lookup on leaving the field open and close this same object, which is why each starts by
    ''' closing it if it is still open.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages
    Private Con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' True only while the lookup on leaving the field writes the found code and name into the text
    ''' boxes, and False again right after.
    ''' </summary>
    Public YanBekle As Boolean = False
    Private General As New Obredex.Data.Eta.Genel(Islemler.Command)

#Region "Yeni"
    ''' <summary>
    ''' The module value decides everything the form does, so it is stored before anything else
    ''' reads it.
    ''' </summary>
    Sub New(_Modul As Obredex.Enums.Moduller)
        InitializeComponent()
        Modul = _Modul
        ' Hides the first button of the new-code editor. Only the old-code editor has a
        ' ButtonClick handler that opens a picker, so the new code is always typed.
        txtYeniKod.Properties.Buttons(0).Visible = False
        ' The enum name is shown in the title, e.g. "Kod Değişikliği - Stok " for the stock
        ' module.
        Me.Text = "Kod Değişikliği - " & Modul.ToString & " "
    End Sub

#End Region

#Region "Kaydet"
    ''' <summary>
    ''' Validates the two codes, asks for confirmation, then inside one transaction checks that the
    ''' old code exists, checks that the new code is free, runs the rename and writes the log row.
    ''' Any exception inside rolls back both statements and is shown through Msg.Hata.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Closing first guarantees that Open below does not throw on a connection left open by
            ' an earlier handler.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim c As New SqlClient.SqlCommand()
            c.Connection = Baglan
            Dim Transaction As SqlClient.SqlTransaction = Baglan.BeginTransaction
            c.Transaction = Transaction
            Try
                Dim _EskiKod As String = txtEskiKod.Text.Trim
                Dim _Adi As String = txtAdi.Text.Trim
                Dim _YeniKod As String = txtYeniKod.Text.Trim
                ' Only a half-filled pair is rejected here. When both fields are empty, neither
                ' check fires and the flow goes on to the confirmation and then to the existence
                ' check with an empty old code.
                If _YeniKod <> "" And _EskiKod = "" Then
                    Msg.Mesaj("Lütfen Eski " & Modul.ToString & " Kodu Alanını Doldurunuz ...", True)
                    txtEskiKod.Focus()
                    Exit Sub
                ElseIf _YeniKod = "" And _EskiKod <> "" Then
                    Msg.Mesaj("Lütfen Yeni " & Modul.ToString & " Kodu Alanını Doldurunuz ...", True)
                    txtYeniKod.Focus()
                    Exit Sub
                Else
                    ' Any result other than OK from the question dialog abandons the save before
                    ' any SQL runs.
                    If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If
                Dim q As New Querys
                Dim _Table As String = ""
                Dim _Kod As String = ""
                Dim _Query As String = ""

                ' Each module maps to its card table, its key column and the rename statement that
                ' Querys builds from the old and new codes. A module outside these five leaves the
                ' table and column names empty.
                If Modul = Moduller.Cari Then
                    _Table = "CARKART"
                    _Kod = "CARKOD"
                    _Query = q.CariQuery(_EskiKod, _YeniKod).ToString

                ElseIf Modul = Moduller.Stok Then
                    _Table = "STKKART"
                    _Kod = "STKKOD"
                    _Query = q.StokQuery(_EskiKod, _YeniKod).ToString
                ElseIf Modul = Moduller.Hizmet Then
                    _Table = "HIZMET"
                    _Kod = "HIZKOD"
                    _Query = q.HizmetQuery(_EskiKod, _YeniKod).ToString
                ElseIf Modul = Moduller.Banka Then
                    _Table = "BANKHESAP"
                    _Kod = "BANHESKOD"
                    _Query = q.BankaQuery(_EskiKod, _YeniKod).ToString
                ElseIf Modul = Moduller.Kasa Then
                    _Table = "KASAKART"
                    _Kod = "KASKOD"
                    _Query = q.KasaQuery(_EskiKod, _YeniKod).ToString
                End If

                ' The column name after COUNT(*) is only an alias, e.g. for stock: SELECT COUNT(*)
                ' STKKOD FROM STKKART WITH(NOLOCK) WHERE STKKOD=@Kod. No database prefix is added,
                ' so the table resolves in the connection's default database.
                c.CommandText = "SELECT COUNT(*) " & _Kod & " FROM " & _Table & " WITH(NOLOCK) WHERE " & _Kod & "=@Kod"
                c.Parameters.AddWithValue("@Kod", _EskiKod)
                Dim _KodCnt As Integer = c.ExecuteScalar

                If _KodCnt <> 0 Then
                    ' The same text and parameter are reused, with only the value switched to the
                    ' new code. A count of zero means the new code is not yet taken.
                    c.CommandText = "SELECT COUNT(*) " & _Kod & " FROM " & _Table & " WITH(NOLOCK) WHERE " & _Kod & "=@Kod"
                    c.Parameters("@Kod").Value = _YeniKod
                    Dim _YKodCnt As Integer = c.ExecuteScalar
                    If _YKodCnt = 0 Then
                        ' Removes @Kod so the command carries only the three log parameters added
                        ' below when the rename query and the insert run.
                        c.Parameters.Clear()
                        ' The rename query runs on the transaction's connection, so it is undone
                        ' together with the log row if the insert fails.
                        c.CommandText = _Query
                        c.ExecuteNonQuery()

                        ' The log goes to TKODLOG in the master database named by
                        ' Islemler.MasterName. The user code, a yyyyMMdd HH:mm:ss timestamp, the
                        ' company name and the module are placed into the SQL text. The old code,
                        ' the old name and the new code are sent as parameters.
                        c.CommandText = "INSERT INTO " & Islemler.MasterName & "..TKODLOG (ESKIKOD,ESKIAD,YENIKOD,DUZENLEYEN,DUZENLEMETARIHI,SIRKETNAME,KODMODUL)
                                        VALUES(@EskiKod,@EskiAd,@YeniKod,'" & Islemler.KulKod.ToString.Trim & "','" & Now.ToString("yyyyMMdd HH:mm:ss") & "','" & Islemler.SirketName & "','" & Modul & "')"
                        c.Parameters.AddWithValue("@EskiKod", _EskiKod)
                        c.Parameters.AddWithValue("@EskiAd", _Adi)
                        c.Parameters.AddWithValue("@YeniKod", _YeniKod)
                        c.ExecuteNonQuery()
                    Else
                        Msg.Mesaj("Yeni " & Modul.ToString & " Kodu " & Modul.ToString & " Listesinde Bulunmaktadır. Lütfen Başka " & Modul.ToString & " Kodu Deneyiniz ...", True)
                        txtYeniKod.Focus()
                        Exit Sub
                    End If
                Else
                    Msg.Mesaj("Eski " & Modul.ToString & " Kodu " & Modul.ToString & " Listesinde Bulunmamaktadır. Lütfen Başka " & Modul.ToString & " Kodu Deneyiniz ...", True)
                    txtEskiKod.Focus()
                    Exit Sub
                End If
                ' Commit happens only after both the rename and the log insert succeed, so they
                ' are stored together or not at all.
                Transaction.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Saved, False)
                ' Clears the edit flag, so a later change in either code field sets it again.
                Bekle = False
            Catch ex2 As Exception
                ' The rollback has its own Try, so an error while rolling back does not replace
                ' the original exception shown just below.
                Try

                    Transaction.Rollback()

                Catch ex As Exception

                End Try
                Msg.Hata(ex2)
            End Try
            ' Reached after a commit or after the inner catch, so the connection is closed in both
            ' of those paths.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the old and the new code fields, so typing in either one marks the
    ''' form as changed.
    ''' </summary>
    Private Sub txtEskiKod_TextChanged(sender As Object, e As EventArgs) Handles txtEskiKod.TextChanged, txtYeniKod.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the module's list form, constructed with True. When the dialog returns OK, it copies
    ''' the code and name of the first element of Result into the old-code and name fields. The
    ''' Zimmet branch and any other module do nothing, and all errors are swallowed.
    ''' </summary>
    Private Sub txtEskiKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtEskiKod.ButtonClick
        Try
            If Modul = Moduller.Cari Then
                Dim fLst As New FrmListCarKart(True)

                If fLst.ShowDialog = DialogResult.OK Then
                    txtEskiKod.Text = fLst.Result(0).CarKod
                    txtAdi.Text = fLst.Result(0).Unvan1
                End If
            ElseIf Modul = Moduller.Stok Then
                Dim fLst As New FrmListStk(True)

                If fLst.ShowDialog = DialogResult.OK Then
                    txtEskiKod.Text = fLst.Result(0).StkKod
                    txtAdi.Text = fLst.Result(0).StkCinsi1
                End If
            ElseIf Modul = Moduller.Hizmet Then
                Dim fLst As New FrmListHizmet(True)

                If fLst.ShowDialog = DialogResult.OK Then
                    txtEskiKod.Text = fLst.Result(0).HizKod
                    txtAdi.Text = fLst.Result(0).HizAdi
                End If
            ElseIf Modul = Moduller.Banka Then
                Dim fLst As New FrmListBankHesap(True)

                If fLst.ShowDialog = DialogResult.OK Then
                    txtEskiKod.Text = fLst.Result(0).BanKod
                    txtAdi.Text = fLst.Result(0).BanAdi
                End If
            ElseIf Modul = Moduller.Kasa Then
                Dim fLst As New FrmListKasaKart(True)

                If fLst.ShowDialog = DialogResult.OK Then
                    txtEskiKod.Text = fLst.Result(0).KasKod
                    txtAdi.Text = fLst.Result(0).KasAdi
                End If
            ElseIf Modul = Moduller.Zimmet Then

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resolves what was typed into the old-code field. Exactly one match fills the code and name
    ''' directly. Zero or several matches open the module's list form with the typed text as its
    ''' search. Errors from this lookup are shown through Msg.Hata.
    ''' </summary>
    Private Sub txtEskiKod_Leave(sender As Object, e As EventArgs) Handles txtEskiKod.Leave
        Try
            Bekle = True
            Try

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim c As New SqlClient.SqlCommand()
                c.Connection = Baglan
                Dim r As SqlClient.SqlDataReader = Nothing
                Dim kod As String
                Dim adi As String

                ' Here tables are prefixed with Islemler.SirketName, unlike the existence checks
                ' in the save.
                If Modul = Moduller.Cari Then
                    ' The search runs on code and name joined together, so the text can match
                    ' either one or a span across both.
                    c.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD + CARUNVAN LIKE '%' + @Ara + '%'"
                    ' Each * becomes a SQL wildcard, and the pattern is wrapped in % on both
                    ' sides. Typing AB*12 becomes '%AB%12%'. Empty text gives '%%', which matches
                    ' every row whose joined value is not null.
                    c.Parameters.AddWithValue("@Ara", Replace(txtEskiKod.Text.Trim, "*", "%"))
                    Dim Cnt As Integer = c.ExecuteScalar
                    ' The count is run first so that TOP 1 below is used only when the match is
                    ' unique. A zero or a larger count falls through to the list form.
                    If Cnt = 1 Then

                        c.CommandText = "select top 1 CARKOD,CARUNVAN from " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD + CARUNVAN LIKE '%' + @Ara + '%'"
                        r = c.ExecuteReader

                        If r.Read = True Then
                            kod = r.Item("CARKOD").ToString.Trim
                            adi = r.Item("CARUNVAN").ToString.Trim

                            ' Writing txtEskiKod.Text raises TextChanged, which sets Bekle.
                            ' YanBekle marks the span of these two assignments.
                            YanBekle = True
                            txtEskiKod.Text = kod
                            txtAdi.Text = adi
                            YanBekle = False

                            ' The reader is closed before the connection, because a connection
                            ' cannot be closed cleanly for reuse while its reader is still open.
                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Else
                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else
                        ' Prefills the list form's search box with the typed text, so the user
                        ' starts from the same filter that gave no match or several matches.
                        Dim fLst As New FrmListCarKart(True)
                        fLst.txtAra.Text = txtEskiKod.Text.Trim
                        If fLst.ShowDialog = DialogResult.OK Then
                            txtEskiKod.Text = fLst.Result(0).CarKod
                            txtAdi.Text = fLst.Result(0).Unvan1
                        End If
                    End If

                ElseIf Modul = Moduller.Stok Then
                    ' Same steps as the current-account branch, using STKKART with STKKOD and
                    ' STKCINSI.
                    c.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + STKCINSI LIKE '%' + @Ara + '%'"
                    c.Parameters.AddWithValue("@Ara", Replace(txtEskiKod.Text.Trim, "*", "%"))
                    Dim Cnt As Integer = c.ExecuteScalar
                    If Cnt = 1 Then

                        c.CommandText = "select top 1 STKKOD,STKCINSI from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + STKCINSI LIKE '%' + @Ara + '%'"
                        r = c.ExecuteReader

                        If r.Read = True Then
                            kod = r.Item("STKKOD").ToString.Trim
                            adi = r.Item("STKCINSI").ToString.Trim

                            YanBekle = True
                            txtEskiKod.Text = kod
                            txtAdi.Text = adi
                            YanBekle = False

                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Else
                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else
                        ' Takes the name from StkCinsi1 on the list result, while the direct match
                        ' reads the STKCINSI column.
                        Dim fLst As New FrmListStk(True)
                        fLst.txtAra.Text = txtEskiKod.Text.Trim
                        If fLst.ShowDialog = DialogResult.OK Then
                            txtEskiKod.Text = fLst.Result(0).StkKod
                            txtAdi.Text = fLst.Result(0).StkCinsi1
                        End If
                    End If
                ElseIf Modul = Moduller.Hizmet Then
                    ' Same steps as the current-account branch, using HIZMET with HIZKOD and
                    ' HIZADI.
                    c.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD + HIZADI LIKE '%' + @Ara + '%'"
                    c.Parameters.AddWithValue("@Ara", Replace(txtEskiKod.Text.Trim, "*", "%"))
                    Dim Cnt As Integer = c.ExecuteScalar
                    If Cnt = 1 Then

                        c.CommandText = "select top 1 HIZKOD,HIZADI from " & Islemler.SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD + HIZADI LIKE '%' + @Ara + '%'"
                        r = c.ExecuteReader

                        If r.Read = True Then
                            kod = r.Item("HIZKOD").ToString.Trim
                            adi = r.Item("HIZADI").ToString.Trim

                            YanBekle = True
                            txtEskiKod.Text = kod
                            txtAdi.Text = adi
                            YanBekle = False

                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Else
                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else
                        Dim fLst As New FrmListHizmet(True)
                        fLst.txtara.Text = txtEskiKod.Text.Trim
                        If fLst.ShowDialog = DialogResult.OK Then
                            txtEskiKod.Text = fLst.Result(0).HizKod
                            txtAdi.Text = fLst.Result(0).HizAdi
                        End If
                    End If
                ElseIf Modul = Moduller.Banka Then
                    ' Same steps as the current-account branch, using BANKHESAP with BANHESKOD and
                    ' BANHESADI. The list result fills the code from BanKod.
                    c.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + BANHESADI LIKE '%' + @Ara + '%'"
                    c.Parameters.AddWithValue("@Ara", Replace(txtEskiKod.Text.Trim, "*", "%"))
                    Dim Cnt As Integer = c.ExecuteScalar
                    If Cnt = 1 Then

                        c.CommandText = "select top 1 BANHESKOD,BANHESADI from " & Islemler.SirketName & "..BANKHESAP WITH(NOLOCK) WHERE BANHESKOD + BANHESADI LIKE '%' + @Ara + '%'"
                        r = c.ExecuteReader

                        If r.Read = True Then
                            kod = r.Item("BANHESKOD").ToString.Trim
                            adi = r.Item("BANHESADI").ToString.Trim

                            YanBekle = True
                            txtEskiKod.Text = kod
                            txtAdi.Text = adi
                            YanBekle = False

                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Else
                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else
                        Dim fLst As New FrmListBankHesap(True)
                        fLst.txtAra.Text = txtEskiKod.Text.Trim
                        If fLst.ShowDialog = DialogResult.OK Then
                            txtEskiKod.Text = fLst.Result(0).BanKod
                            txtAdi.Text = fLst.Result(0).BanAdi
                        End If
                    End If
                ElseIf Modul = Moduller.Kasa Then
                    ' Same steps as the current-account branch, using KASAKART with KASKOD and
                    ' KASADI. This list form's search box is txtarama.
                    c.CommandText = "select COUNT(*) from " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD + KASADI LIKE '%' + @Ara + '%'"
                    c.Parameters.AddWithValue("@Ara", Replace(txtEskiKod.Text.Trim, "*", "%"))
                    Dim Cnt As Integer = c.ExecuteScalar
                    If Cnt = 1 Then

                        c.CommandText = "select top 1 KASKOD,KASADI from " & Islemler.SirketName & "..KASAKART WITH(NOLOCK) WHERE KASKOD + KASADI LIKE '%' + @Ara + '%'"
                        r = c.ExecuteReader

                        If r.Read = True Then
                            kod = r.Item("KASKOD").ToString.Trim
                            adi = r.Item("KASADI").ToString.Trim

                            YanBekle = True
                            txtEskiKod.Text = kod
                            txtAdi.Text = adi
                            YanBekle = False

                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()

                        Else
                            r.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else
                        Dim fLst As New FrmListKasaKart(True)
                        fLst.txtarama.Text = txtEskiKod.Text.Trim
                        If fLst.ShowDialog = DialogResult.OK Then
                            txtEskiKod.Text = fLst.Result(0).KasKod
                            txtAdi.Text = fLst.Result(0).KasAdi
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Database errors from the lookup are shown to the user. The outer catch stays
                ' empty, so only failures outside this block are silent.
                Msg.Hata(ex)
            End Try
        Catch ex As Exception

        End Try
    End Sub

End Class
