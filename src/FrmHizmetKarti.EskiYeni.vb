' Loads an existing service card into the form by its code, lets the user pick special codes from
' a list dialog, and resets the form for a new card. eski_hizmet checks a permission, reads one
' HIZMET row from the company database over the shared Baglan connection, and fills the text and
' numeric editors. It then marks the card as existing and locks the code field. yeni empties the
' editors in five group controls and marks the card as new. Both set the shared Bekle flag to
' False, and btnYeni only asks for confirmation when that flag is True.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon

Partial Public Class FrmHizmetKarti
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub eski_hizmet(hizkod As String)
        Try
            ' When the permission check fails, the method returns before the connection or any
            ' editor is touched.
            If Yetki.Hizmet(Obredex.Yetki.Hizmet.SorguGorebilir, True) Then

            Else
                Exit Sub
            End If

            ' Baglan is shared, so it is closed first to stop Open from failing on a connection
            ' that is already open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' The company name is used as the database prefix for the table. The code is bound as
            ' a parameter, and Nothing is sent as an empty string.
            cmd.CommandText = "select TOP 1 * from " & ObredexCommon.Islemler.SirketName & "..HIZMET WITH(NOLOCK) WHERE HIZKOD=@HIZKOD"
            cmd.Parameters.AddWithValue("@HIZKOD", If(hizkod, ""))
            Dim Sqlrd As SqlDataReader = cmd.ExecuteReader

            ' When no row matches, the reader is closed and the form is left as it was, with no
            ' status change.
            If Sqlrd.Read Then
                Me.txthizadi.Text = Sqlrd.Item("HIZADI").ToString.Trim


                Me.txthizkod.Text = Sqlrd.Item("HIZKOD").ToString.Trim
                Me.txtbarkod.Text = Sqlrd.Item("HIZBARKOD").ToString.Trim
                Me.txtozkod1.Text = Sqlrd.Item("HIZOZKOD1").ToString.Trim
                Me.txtozkod2.Text = Sqlrd.Item("HIZOZKOD2").ToString.Trim
                Me.txtozkod3.Text = Sqlrd.Item("HIZOZKOD3").ToString.Trim
                Me.txtozkod4.Text = Sqlrd.Item("HIZOZKOD4").ToString.Trim
                Me.txtozkod5.Text = Sqlrd.Item("HIZOZKOD5").ToString.Trim
                Me.txtaciklama1.Text = Sqlrd.Item("HIZACIK1").ToString.Trim
                Me.txtaciklama2.Text = Sqlrd.Item("HIZACIK2").ToString.Trim
                Me.txtaciklama3.Text = Sqlrd.Item("HIZACIK3").ToString.Trim
                Me.txtaciklama4.Text = Sqlrd.Item("HIZACIK4").ToString.Trim
                Me.txtaciklama5.Text = Sqlrd.Item("HIZACIK5").ToString.Trim
                Me.txtgrup.Text = Sqlrd.Item("HIZGRUPKOD").ToString.Trim
                Me.txtbirim.Text = Sqlrd.Item("HIZBIRIM").ToString.Trim
                Me.txtmuhkod.Text = Sqlrd.Item("HIZMUHKOD").ToString.Trim
                Me.txtmaliyetmuhkod.Text = Sqlrd.Item("HIZMALMUHKOD").ToString.Trim
                Me.txtyansitmamuhkod.Text = Sqlrd.Item("HIZYANMUHKOD").ToString.Trim


                ' FiyatBekle is held True only while the coefficient, unit price and total editors
                ' are filled from the row.
                FiyatBekle = True
                ' Numeric columns are read as text and converted with con.StringToDecimal before
                ' being placed in EditValue.
                Me.txtKatsayi.EditValue = con.StringToDecimal(Sqlrd.Item("HIZKATSAYI").ToString)
                Me.txtFiyat.EditValue = con.StringToDecimal(Sqlrd.Item("HIZBRMFIYAT").ToString)
                Me.txtTutar.EditValue = con.StringToDecimal(Sqlrd.Item("HIZFIYTUTAR").ToString)
                FiyatBekle = False

                Me.txtDovKod.Text = Sqlrd.Item("HIZFIYDOVKOD").ToString
                Me.txtDovTur.Text = Sqlrd.Item("HIZFIYDOVTUR").ToString

                Me.txtIskYuz1.EditValue = con.StringToDecimal(Sqlrd.Item("HIZGENISK1").ToString)
                Me.txtIskYuz2.EditValue = con.StringToDecimal(Sqlrd.Item("HIZGENISK2").ToString)
                Me.txtIskYuz3.EditValue = con.StringToDecimal(Sqlrd.Item("HIZGENISK3").ToString)
                Me.txtIskYuz4.EditValue = con.StringToDecimal(Sqlrd.Item("HIZGENISK4").ToString)
                Me.txtIskYuz5.EditValue = con.StringToDecimal(Sqlrd.Item("HIZGENISK5").ToString)

                Sqlrd.Close()
                durum.Text = "Eski Kart"
                ' Locking the code field keeps the key of a loaded card from being edited.
                Me.txthizkod.ReadOnly = True
                Bekle = False
            Else
                Sqlrd.Close()

            End If

            ' This runs after either branch of the row check, so the connection ends closed on
            ' both the found and not-found paths.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' A single handler serves all five special-code editors. Each editor's Tag is passed to the
    ''' list dialog, and on OK the first result's OzKod is written into the editor that was clicked.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtozkod1.ButtonClick, txtozkod2.ButtonClick, txtozkod3.ButtonClick, txtozkod4.ButtonClick, txtozkod5.ButtonClick
        Try
            Dim ozfrm As New FrmListOzkod(TryCast(sender, ButtonEdit).Tag, Obredex.Enums.Moduller.FrmHizmetKarti)
            If ozfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = ozfrm.Result(0).OzKod
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Confirmation is asked only while Bekle is True. Any answer other than OK cancels the reset.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If
            yeni()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Only direct child controls of each group are visited. Because the type checks use exact
    ''' GetType equality, a derived editor matches only the check for its own type. For example, a
    ''' CalcEdit is not cleared as a ButtonEdit.
    ''' </summary>
    Public Sub yeni()
        Try
            For Each x In CType(Me.GroupControl1, GroupControl).Controls
                If x.GetType Is GetType(TextEdit) Then
                    CType(x, TextEdit).Text = ""
                End If
                If x.GetType Is GetType(ButtonEdit) Then
                    CType(x, ButtonEdit).Text = ""
                End If
            Next
            For Each x In CType(Me.GroupControl2, GroupControl).Controls
                If x.GetType Is GetType(TextEdit) Then
                    CType(x, TextEdit).Text = ""
                End If
                If x.GetType Is GetType(ButtonEdit) Then
                    CType(x, ButtonEdit).Text = ""
                End If
            Next
            For Each x In CType(Me.GroupControl3, GroupControl).Controls
                If x.GetType Is GetType(TextEdit) Then
                    CType(x, TextEdit).Text = ""
                End If
                If x.GetType Is GetType(ButtonEdit) Then
                    CType(x, ButtonEdit).Text = ""
                End If
            Next
            For Each x In CType(Me.GroupControl4, GroupControl).Controls
                If x.GetType Is GetType(TextEdit) Then
                    CType(x, TextEdit).Text = ""
                End If
                If x.GetType Is GetType(ButtonEdit) Then
                    CType(x, ButtonEdit).Text = ""
                End If
            Next

            For Each x In CType(Me.GroupControl5, GroupControl).Controls
                If x.GetType Is GetType(TextEdit) Then
                    CType(x, TextEdit).Text = ""
                End If
                If x.GetType Is GetType(ButtonEdit) Then
                    CType(x, ButtonEdit).Text = ""
                End If
                ' CalcEdit controls are reset only in GroupControl5, and they are set to 0 instead
                ' of empty text.
                If x.GetType Is GetType(CalcEdit) Then
                    CType(x, CalcEdit).EditValue = 0
                End If
            Next
            durum.Text = "Yeni Kart"
            ' After clearing, focus moves to the code field so a new code can be typed first.
            txthizkod.Focus()
            Bekle = False
        Catch ex As Exception

        End Try
    End Sub
End Class
