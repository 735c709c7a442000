' Shows when a record was created and last updated, and by which users. The constructor stores the
' module, record code and reference number. Load then runs Getir, which reads the matching log row
' from the company database. It then looks up the user names in the master database, using one
' shared connection that it opens and closes itself.
Imports DevExpress.XtraBars
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Editors

Public Class FrmKayitBilgi
    ''' <summary>
    ''' Shared by every query in Getir, which opens it only when closed and always closes it in
    ''' Finally.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Dim Mdl As Moduller
    Dim RefNo As Integer = 0
    Dim KytKodu As String = ""

    Dim Msg As New Messages
    ''' <summary>
    ''' The keys are stored before InitializeComponent so that Getir, run on Load, can use them.
    ''' </summary>
    Public Sub New(ByVal _Mdl As Moduller, _RefNo As Integer, _KytKodu As String)

        Mdl = _Mdl
        RefNo = _RefNo
        KytKodu = _KytKodu
        InitializeComponent()

        txtOlusTar.Focus()

    End Sub
    ''' <summary>
    ''' Only the first matching log row is used; with no match every box stays empty.
    ''' </summary>
    Sub Getir()
        Try

            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()

            Cmd.CommandText = "select * from " & SirketName & "..SIRKETLOG WITH(NOLOCK) WHERE SIRLOGMODUL = @MODUL AND SIRLOGKYTKODU = @KYTKODU AND SIRLOGKYTREFNO = @KYTREFNO"
            ' The module enum is sent as its integer value in text form.
            Cmd.Parameters.AddWithValue("@MODUL", CStr(CInt(Mdl)))
            ' A Nothing record code is sent as an empty string.
            Cmd.Parameters.AddWithValue("@KYTKODU", If(KytKodu, ""))
            Cmd.Parameters.AddWithValue("@KYTREFNO", CStr(RefNo))
            Dim rd As SqlClient.SqlDataReader = Cmd.ExecuteReader
            If rd.Read Then
                ' CDate throws on an empty or non-date value, which lands in the Catch below.
                txtOlusTar.EditValue = CDate(rd("SIRLOGILKTAR").ToString.Trim)
                txtOlusKulKod.Text = rd("SIRLOGILKKULKOD").ToString.Trim
                txtGünTar.EditValue = CDate(rd("SIRLOGSONTAR").ToString.Trim)
                txtGünKulKod.Text = rd("SIRLOGSONKULKOD").ToString.Trim
                ' The reader must be closed before the same command runs the next query on this
                ' connection.
                rd.Close()

                ' When creator and updater are the same user, one lookup fills both name boxes.
                If txtOlusKulKod.Text.Trim = txtGünKulKod.Text.Trim Then
                    'oluşturan güncelleyen aynıysa
                    Cmd.CommandText = "select * from " & MasterName & "..TKULDETAY WITH(NOLOCK) WHERE KULKOD = @KULKOD"
                    ' The parameter list is reset so that only @KULKOD goes with the user query.
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@KULKOD", txtOlusKulKod.Text.Trim)
                    Dim rdOlusKul As SqlClient.SqlDataReader = Cmd.ExecuteReader
                    If rdOlusKul.Read Then
                        txtOlusKulAdi.Text = rdOlusKul("KULADI").ToString.Trim
                        txtGunKulAdi.Text = rdOlusKul("KULADI").ToString.Trim
                        rdOlusKul.Close()
                    Else
                        rdOlusKul.Close()
                    End If
                Else
                    ' Different users need two lookups, updater first, then creator; an unknown
                    ' code leaves its name box blank.
                    Cmd.CommandText = "select * from " & MasterName & "..TKULDETAY WITH(NOLOCK) WHERE KULKOD = @KULKOD"
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@KULKOD", txtGünKulKod.Text.Trim)
                    Dim rdGunKul As SqlClient.SqlDataReader = Cmd.ExecuteReader
                    If rdGunKul.Read Then
                        txtGunKulAdi.Text = rdGunKul("KULADI").ToString.Trim
                        rdGunKul.Close()
                    Else
                        rdGunKul.Close()
                    End If


                    Cmd.CommandText = "select * from " & MasterName & "..TKULDETAY WITH(NOLOCK) where KULKOD = @KULKOD"
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@KULKOD", txtOlusKulKod.Text.Trim)
                    Dim rdOlusKul As SqlClient.SqlDataReader = Cmd.ExecuteReader
                    If rdOlusKul.Read Then
                        txtOlusKulAdi.Text = rdOlusKul("KULADI").ToString.Trim
                        rdOlusKul.Close()
                    Else
                        rdOlusKul.Close()
                    End If
                End If

                rd.Close()
            Else
                rd.Close()
            End If

        Catch ex As Exception
            ' Any failure, including a bad date conversion, is passed to Msg.Hata.
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    Private Sub FrmKayitBilgi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Getir reports its own errors, so this Catch only guards the load.
            Getir()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            ' Closing only hides nothing: the form is closed and no data is saved.
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub
End Class
