' Saves and loads the form's fields as rows in the TSABITLER table of the database named by
' SirketName. Each row holds one field, keyed by modul and a SABITKONU code between 100 and 159.
' The save handler deletes the module's rows in the 100–200 range and builds one ModelParameters
' per field. It hands that list to ManageParameters.Create through a command bound to a
' transaction, then commits. The eski method reads the same range back and sends each SABITSTR to
' the control tied to its code. Both methods rely on the class's shared Baglan connection,
' SirketName and modul, and must keep the same code-to-control mapping.
Imports DevExpress.Office.Drawing
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.Native.LayoutAdjustment
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Data.PrileZo
Imports ObredexCommon.Obredex.Data.PrileZo.Manage
Imports ObredexCommon.Obredex.Data.PrileZo.Models

Partial Public Class FrmIsletmeBilgileri
    Inherits XtraForm

    ''' <summary>
    ''' Runs one full save: confirm, delete the old rows, insert the new ones, and commit. All
    ''' database steps share one command and one transaction, so a failure at any point leaves the
    ''' earlier stored values in place.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        ' Declared outside the Try so the Catch block can see whether a transaction was started
        ' before the error.
        Dim Trn As SqlClient.SqlTransaction = Nothing
        Try
            ' A result of 0 from the confirmation prompt ends the handler before any connection or
            ' command is touched.
            If CInt(Msg.Sor(Msg.AskSave, False)) = 0 Then
                Exit Sub
            End If

            ' Closing first means Open never runs on a connection that is already open, whatever
            ' state other code left Baglan in.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim CMD As New SqlClient.SqlCommand
            Dim Lst As New List(Of ModelParameters)

            ' The connection is reset once more right before BeginTransaction, so the transaction
            ' always starts on a freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            CMD.Connection = Baglan
            ' CMD carries Trn from here on. The delete below and the ManageParameters built on CMD
            ' therefore share this command, and nothing is final until the commit.
            Trn = Baglan.BeginTransaction()
            CMD.Transaction = Trn

            ' ManageParameters receives CMD only after its Connection and Transaction are set, so
            ' it gets a command already bound to Trn.
            Dim Manage As New ManageParameters(CMD)

            ' Removes this module's rows with codes 100 to 200 inclusive whose SABITKULKOD is
            ' empty. The range is wider than the codes written below (100–159), so any row with
            ' such a SABITKULKOD and a code of 160–200 is also dropped on every save. SirketName
            ' is joined into the text as the database prefix before "..TSABITLER".
            CMD.CommandText = "DELETE " & SirketName & "..TSABITLER WHERE SABITMODUL=@SilModul AND SABITKONU>=" & 100 & " AND SABITKONU<=" & 200 & " AND SABITKULKOD=''"
            ' modul is passed as a string parameter rather than joined into the SQL, unlike
            ' SirketName and the two range bounds.
            CMD.Parameters.AddWithValue("@SilModul", CStr(modul))
            CMD.ExecuteNonQuery()
            ' Removing the parameter leaves CMD with no @SilModul parameter when the same command
            ' object is reused for the inserts.
            CMD.Parameters.RemoveAt("@SilModul")

            ' One entry per field, each with the same modul, the trimmed control text and a fixed
            ' code. An empty box still gives an entry with an empty string, so a later load clears
            ' that box rather than leaving it as it was. List order does not matter to loading,
            ' which matches by code only.
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeUnvan.Text.ToString.Trim, .SABITKONU = 100})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeSoyadi.Text.ToString.Trim, .SABITKONU = 101})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeAdi.Text.ToString.Trim, .SABITKONU = 102})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeTcNo.Text.ToString.Trim, .SABITKONU = 103})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeTicSicNo.Text.ToString.Trim, .SABITKONU = 104})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtYetkili.Text.ToString.Trim, .SABITKONU = 105})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeSirketTürü.Text.ToString.Trim, .SABITKONU = 106})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeFaalTuru.Text.ToString.Trim, .SABITKONU = 107})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeFaalKonu.Text.ToString.Trim, .SABITKONU = 108})

            ' Code 146 sits between 108 and 109 in list order. The loader also matches it by code,
            ' so it is placed here only for grouping.
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeMersisNo.Text.ToString.Trim, .SABITKONU = 146}) 'Mersis

            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeVerDaireKodu.Text.ToString.Trim, .SABITKONU = 109})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeVerDaireAdi.Text.ToString.Trim, .SABITKONU = 110})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeVerDaireHesNo.Text.ToString.Trim, .SABITKONU = 111})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeMerkezi.Text.ToString.Trim, .SABITKONU = 112})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeBulvar.Text.ToString.Trim, .SABITKONU = 113})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeBinaAdi.Text.ToString.Trim, .SABITKONU = 114})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeBinaNo.Text.ToString.Trim, .SABITKONU = 115})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeKapiNo.Text.ToString.Trim, .SABITKONU = 116})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeKasaba.Text.ToString.Trim, .SABITKONU = 117})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeMahalle.Text.ToString.Trim, .SABITKONU = 118})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeSehir.Text.ToString.Trim, .SABITKONU = 119})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmePostaKodu.Text.ToString.Trim, .SABITKONU = 120})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeUlke.Text.ToString.Trim, .SABITKONU = 121})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeTelNo.Text.ToString.Trim, .SABITKONU = 122})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeFaksNo.Text.ToString.Trim, .SABITKONU = 123})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeEPostaKodu.Text.ToString.Trim, .SABITKONU = 124})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeWebAdres.Text.ToString.Trim, .SABITKONU = 125})
            ' The selected index is stored as text rather than the item caption. With nothing
            ' selected it is stored as "-1", and eski writes the stored text back into
            ' SelectedIndex.
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtIsletmeKimlikTuru.SelectedIndex.ToString.Trim, .SABITKONU = 126})

            ' The cast reads the control through its TextEdit Text property. Codes 147 and 128 are
            ' stored here even though 128 falls among the e-signature codes numerically.
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = CType(BtnEditMerkezIsyeri, TextEdit).Text.ToString.Trim, .SABITKONU = 147})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = CType(btnEditEImzaTC, TextEdit).Text.ToString.Trim, .SABITKONU = 128})


            ''''''' E-İmza Bilgileri 
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaVerHesNo.Text.ToString.Trim, .SABITKONU = 129})
            ' Code 127 is saved as an index in the same way as 126. Code 129 appears just above,
            ' so this block does not follow numeric order.
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = RadioEImzaKimlikTur.SelectedIndex.ToString.Trim, .SABITKONU = 127})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaUnvan.Text.ToString.Trim, .SABITKONU = 143})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaSoyad.Text.ToString.Trim, .SABITKONU = 144})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaAdi.Text.ToString.Trim, .SABITKONU = 145})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaBulvar.Text.ToString.Trim, .SABITKONU = 130})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaBinaAdi.Text.ToString.Trim, .SABITKONU = 131})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaBinaNo.Text.ToString.Trim, .SABITKONU = 132})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaKapiNo.Text.ToString.Trim, .SABITKONU = 133})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaKasaba.Text.ToString.Trim, .SABITKONU = 134})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaMahalle.Text.ToString.Trim, .SABITKONU = 135})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaSehir.Text.ToString.Trim, .SABITKONU = 136})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaPostaKodu.Text.ToString.Trim, .SABITKONU = 137})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaUlke.Text.ToString.Trim, .SABITKONU = 138})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaTelNo.Text.ToString.Trim, .SABITKONU = 139})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaFaks.Text.ToString.Trim, .SABITKONU = 140})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaEpostaKodu.Text.ToString.Trim, .SABITKONU = 141})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtEImzaWebAdres.Text.ToString.Trim, .SABITKONU = 142})

            ''''''''''' DİĞER GİDER PUSULASI 
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerUnvan.Text.ToString.Trim, .SABITKONU = 148})
            ' The last group uses codes 148 to 159, the highest codes written. This keeps it
            ' inside the 100–200 range that the delete clears and the loader reads.
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerVerHesNo.Text.ToString.Trim, .SABITKONU = 149})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerEPosta.Text.ToString.Trim, .SABITKONU = 150})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerBulvar.Text.ToString.Trim, .SABITKONU = 151})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerBinaAdi.Text.ToString.Trim, .SABITKONU = 152})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerBinaNo.Text.ToString.Trim, .SABITKONU = 153})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerKapiNo.Text.ToString.Trim, .SABITKONU = 154})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerKasaba.Text.ToString.Trim, .SABITKONU = 155})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerMahalle.Text.ToString.Trim, .SABITKONU = 156})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerSehir.Text.ToString.Trim, .SABITKONU = 157})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerPostaKodu.Text.ToString.Trim, .SABITKONU = 158})
            Lst.Add(New ModelParameters() With {.SABITMODUL = modul, .SABITSTR = txtDigerUlke.Text.ToString.Trim, .SABITKONU = 159})

            ' The whole list goes in one call, after the delete and before the commit. An
            ' exception here rolls back the delete as well, so the old rows survive.
            Manage.Create(Lst)
            ' Commit runs only after both the delete and Create succeed. Once it returns,
            ' Trn.Connection becomes Nothing.
            Trn.Commit()

            ' The success message is shown only after a commit that did not throw.
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            ' Trn is Nothing if the failure came before BeginTransaction, for example when the
            ' connection fails to open. Its Connection is Nothing after a commit. So an exception
            ' raised by the success message after a commit does not trigger a rollback.
            If Trn IsNot Nothing AndAlso Trn.Connection IsNot Nothing Then
                Try
                    ' Any error from the rollback itself is swallowed, so the message shown is
                    ' always the original exception ex.
                    Trn.Rollback()
                Catch
                End Try
            End If
            ' Every failure, whether in the prompt, the connection, the delete, the inserts or the
            ' commit, ends here after the rollback attempt.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the form's controls from the stored rows. It is the read side of the save handler
    ''' above and uses the same code-to-control mapping.
    ''' </summary>
    Sub eski()
        Try
            ' The same close-then-open step as in the save handler. The reader opened below runs
            ' on this connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim CMD As New SqlClient.SqlCommand
            CMD.Connection = Baglan

            ' Unlike the delete, this query has no SABITKULKOD condition, so rows in the range are
            ' read whatever their SABITKULKOD. If two rows share a code, the one read later sets
            ' the control last.
            CMD.CommandText = "SELECT * FROM " & SirketName & "..TSABITLER WHERE SABITMODUL=@Modul AND SABITKONU>=100 AND SABITKONU<=200"
            CMD.Parameters.AddWithValue("@Modul", CStr(modul))
            ' Rows are handled one at a time as the reader advances. A control whose code has no
            ' row keeps whatever value it already had.
            Dim DR As SqlClient.SqlDataReader = CMD.ExecuteReader
            While DR.Read

                ' Each branch converts SABITKONU to text and then to Integer before comparing. A
                ' code with no branch, such as anything from 160 to 200, matches nothing and the
                ' row is skipped.
                If 100 = CInt(DR("SABITKONU").ToString) Then
                    ' The column value is converted to String by the implicit conversion. A DBNull
                    ' in SABITSTR cannot convert to String, so it throws and stops the load in the
                    ' Catch below.
                    txtIsletmeUnvan.Text = DR("SABITSTR")
                ElseIf 101 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeSoyadi.Text = DR("SABITSTR")
                ElseIf 102 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeAdi.Text = DR("SABITSTR")
                ElseIf 103 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeTcNo.Text = DR("SABITSTR")
                ElseIf 104 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeTicSicNo.Text = DR("SABITSTR")
                ElseIf 105 = CInt(DR("SABITKONU").ToString) Then
                    txtYetkili.Text = DR("SABITSTR")
                ElseIf 106 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeSirketTürü.Text = DR("SABITSTR")
                ElseIf 107 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeFaalTuru.Text = DR("SABITSTR")
                ElseIf 108 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeFaalKonu.Text = DR("SABITSTR")
                ElseIf 146 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeMersisNo.Text = DR("SABITSTR")
                ElseIf 109 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeVerDaireKodu.Text = DR("SABITSTR")
                ElseIf 110 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeVerDaireAdi.Text = DR("SABITSTR")
                ElseIf 111 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeVerDaireHesNo.Text = DR("SABITSTR")
                ElseIf 112 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeMerkezi.Text = DR("SABITSTR")
                ElseIf 113 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeBulvar.Text = DR("SABITSTR")
                ElseIf 114 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeBinaAdi.Text = DR("SABITSTR")
                ElseIf 115 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeBinaNo.Text = DR("SABITSTR")
                ElseIf 116 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeKapiNo.Text = DR("SABITSTR")
                ElseIf 117 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeKasaba.Text = DR("SABITSTR")
                ElseIf 118 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeMahalle.Text = DR("SABITSTR")
                ElseIf 119 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeSehir.Text = DR("SABITSTR")
                ElseIf 120 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmePostaKodu.Text = DR("SABITSTR")
                ElseIf 121 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeUlke.Text = DR("SABITSTR")
                ElseIf 122 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeTelNo.Text = DR("SABITSTR")
                ElseIf 123 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeFaksNo.Text = DR("SABITSTR")
                ElseIf 124 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeEPostaKodu.Text = DR("SABITSTR")
                ElseIf 125 = CInt(DR("SABITKONU").ToString) Then
                    txtIsletmeWebAdres.Text = DR("SABITSTR")
                ElseIf 126 = CInt(DR("SABITKONU").ToString) Then
                    ' The stored text is converted back to Integer here. For example, "2" selects
                    ' the third item and "-1" clears the selection, while a non-numeric value
                    ' throws.
                    txtIsletmeKimlikTuru.SelectedIndex = DR("SABITSTR")
                ElseIf 147 = CInt(DR("SABITKONU").ToString) Then
                    ' The value is written through the same TextEdit cast that the save handler
                    ' reads from, so code 147 round-trips to the same control.
                    CType(BtnEditMerkezIsyeri, TextEdit).Text = DR("SABITSTR")
                ElseIf 128 = CInt(DR("SABITKONU").ToString) Then
                    CType(btnEditEImzaTC, TextEdit).Text = DR("SABITSTR")
                ElseIf 129 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaVerHesNo.Text = DR("SABITSTR")
                ElseIf 127 = CInt(DR("SABITKONU").ToString) Then
                    ' This is the second index round-trip: text saved under code 127 becomes
                    ' SelectedIndex again, following the same conversion rule as code 126.
                    RadioEImzaKimlikTur.SelectedIndex = DR("SABITSTR")
                ElseIf 143 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaUnvan.Text = DR("SABITSTR")
                ElseIf 144 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaSoyad.Text = DR("SABITSTR")
                ElseIf 145 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaAdi.Text = DR("SABITSTR")
                ElseIf 130 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaBulvar.Text = DR("SABITSTR")
                ElseIf 131 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaBinaAdi.Text = DR("SABITSTR")
                ElseIf 132 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaBinaNo.Text = DR("SABITSTR")
                ElseIf 133 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaKapiNo.Text = DR("SABITSTR")
                ElseIf 134 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaKasaba.Text = DR("SABITSTR")
                ElseIf 135 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaMahalle.Text = DR("SABITSTR")
                ElseIf 136 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaSehir.Text = DR("SABITSTR")
                ElseIf 137 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaPostaKodu.Text = DR("SABITSTR")
                ElseIf 138 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaUlke.Text = DR("SABITSTR")
                ElseIf 139 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaTelNo.Text = DR("SABITSTR")
                ElseIf 140 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaFaks.Text = DR("SABITSTR")
                ElseIf 141 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaEpostaKodu.Text = DR("SABITSTR")
                ElseIf 142 = CInt(DR("SABITKONU").ToString) Then
                    txtEImzaWebAdres.Text = DR("SABITSTR")
                ElseIf 148 = CInt(DR("SABITKONU").ToString) Then
                    ' Codes 148 to 159 map back to the Diger controls in the same pairs that the
                    ' save handler wrote.
                    txtDigerUnvan.Text = DR("SABITSTR")
                ElseIf 149 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerVerHesNo.Text = DR("SABITSTR")
                ElseIf 150 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerEPosta.Text = DR("SABITSTR")
                ElseIf 151 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerBulvar.Text = DR("SABITSTR")
                ElseIf 152 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerBinaAdi.Text = DR("SABITSTR")
                ElseIf 153 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerBinaNo.Text = DR("SABITSTR")
                ElseIf 154 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerKapiNo.Text = DR("SABITSTR")
                ElseIf 155 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerKasaba.Text = DR("SABITSTR")
                ElseIf 156 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerMahalle.Text = DR("SABITSTR")
                ElseIf 157 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerSehir.Text = DR("SABITSTR")
                ElseIf 158 = CInt(DR("SABITKONU").ToString) Then
                    txtDigerPostaKodu.Text = DR("SABITSTR")
                ElseIf 159 = CInt(DR("SABITKONU").ToString) Then
                    ' Code 159 is the highest branch and matches the last entry the save handler
                    ' adds to its list.
                    txtDigerUlke.Text = DR("SABITSTR")
                End If
            End While
        Catch ex As Exception
            ' Any error ends the load at that row. Controls filled by earlier rows keep their new
            ' values, and the rest keep their previous ones.
            Msg.Hata(ex)
        End Try
    End Sub
End Class
