' Calculates the weight of a metal part from its shape, its dimensions, the density of the chosen
' alloy and a piece count. The constructor makes sure an alloys table exists under MasterName,
' loads alloy names and densities into dtMateryal and binds them to the txtmateryal lookup. Every
' input change (shape, alloy, any dimension, density or count) ends in GetSecim. GetSecim relabels
' and shows or hides the dimension boxes for the selected shape, then writes the weight of one
' piece to agirlik2 and the count times that weight to agirlik. Each event handler catches and
' discards exceptions, so bad input leaves the results at zero or unchanged.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Public Class FrmAgirlikHesaplama
    ''' <summary>
    ''' Rows of alloy and density in sira order. The lookup displays them, and the material handler
    ''' searches them to find the density of the picked alloy.
    ''' </summary>
    Private dtMateryal As New DataTable
    ''' <summary>
    ''' Built from the connection string of Command.Connection and used only inside the constructor,
    ''' which opens and closes it itself.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public Sub New()
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra başlatmalar ekleyin.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Dim Dac As New SqlCommand
        With Dac
            .Connection = Baglan
            dtMateryal.Rows.Clear()
            Try
                ' The batch counts tables named alloys in MasterName's sys.tables and creates the
                ' table only when that count is zero. On every later start it does nothing.
                ' Density is numeric(18,2), and sira sets the list order.
                Dac.CommandText = "DECLARE @FLAG INT " & vbNewLine &
"SET  @FLAG=ISNULL(  (SELECT COUNT(*) FROM " & MasterName & ".sys.tables where tables.name='alloys'),0)" & vbNewLine &
"IF @FLAG=0 BEGIN" & vbNewLine &
"SET ANSI_NULLS ON" & vbNewLine &
"SET QUOTED_IDENTIFIER ON" & vbNewLine &
"CREATE TABLE " & MasterName & ".[dbo].[alloys](" & vbNewLine &
"	[id] [int] IDENTITY(1,1) NOT NULL," & vbNewLine &
"	[alloy] [varchar](40) NULL," & vbNewLine &
"	[density] [numeric](18, 2) NULL," & vbNewLine &
"	[sira] [int] NULL," & vbNewLine &
" CONSTRAINT [PK_alloys] PRIMARY KEY CLUSTERED " & vbNewLine &
"([id] ASC)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON, OPTIMIZE_FOR_SEQUENTIAL_KEY = OFF) ON [PRIMARY]" & vbNewLine &
") ON [PRIMARY]" & vbNewLine &
"END"
                ' Any error from the create batch is caught, and loading continues with the select
                ' below on the same command.
                Dac.ExecuteNonQuery()
            Catch ex As Exception

            End Try
            ' The same command object is reused for the select. The order by sira decides the
            ' order of entries in the dropdown.
            .CommandText = "SELECT alloy,density FROM " & MasterName & "..alloys order by sira"
        End With
        Dim DAdapt As New SqlDataAdapter(Dac)
        ' The connection is already open here, so Fill leaves it open and it has to be closed
        ' explicitly afterwards.
        DAdapt.Fill(dtMateryal)
        txtmateryal.Properties.DataSource = dtMateryal
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        ' The piece count starts at 1, so a weight entered with no count still yields a total
        ' equal to one piece.
        txtmiktar.EditValue = 1D
        ' No shape is selected yet at this point, so this call takes the reset branch and starts
        ' the form with hidden boxes and zero results.
        GetSecim()
    End Sub

    ''' <summary>
    ''' Finds the row whose alloy text equals the selected value and copies its density into
    ''' txtOzkutle. If no row matches, the previous density stays. A NULL density turns into an
    ''' empty string, CDec throws, and the catch skips the recalculation.
    ''' </summary>
    Private Sub txtmateryal_EditValueChanged(sender As Object, e As EventArgs) Handles txtmateryal.EditValueChanged
        Try
            If txtmateryal.EditValue IsNot Nothing Then
                For a = 0 To dtMateryal.Rows.Count - 1
                    If dtMateryal.Rows(a)("alloy").ToString = txtmateryal.EditValue.ToString Then
                        txtOzkutle.EditValue = CDec(dtMateryal.Rows(a)("density").ToString)
                        Exit For
                    End If
                Next
            Else
                ' Clearing the alloy zeroes the density, which makes every shape branch in
                ' GetSecim output zero.
                txtOzkutle.EditValue = 0D
            End If
            ' Setting txtOzkutle already raises its TextChanged handler. This explicit call still
            ' recalculates when the density did not change.
            GetSecim()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the four dimension boxes and the density box, so every keystroke
    ''' recomputes the weight.
    ''' </summary>
    Private Sub ebat0_TextChanged(sender As Object, e As EventArgs) Handles ebat0.TextChanged, ebat1.TextChanged, ebat2.TextChanged, txtOzkutle.TextChanged, ebat3.TextChanged
        Try
            GetSecim()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSekil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtSekil.SelectedIndexChanged
        Try
            GetSecim()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' ebat0–ebat3 hold the numeric dimensions, ebat02/ebat12/ebat21/ebat32 receive their captions,
    ''' and mm0–mm3 are shown beside the boxes in use. A non-numeric entry makes a CDec throw. The
    ''' catch then leaves both results at the zeros written before the Select Case.
    ''' </summary>
    Sub GetSecim()
        Try
            ' This runs when either no shape or no alloy is chosen. Clearing the boxes raises
            ' their TextChanged handlers, which call back into this method and land in this same
            ' branch.
            If txtSekil.SelectedIndex = -1 Or txtmateryal.EditValue Is Nothing Then
                ebat0.Text = ""
                ebat1.Text = ""
                ebat2.Text = ""
                ebat3.Text = ""
                ebat02.Text = ""
                ebat12.Text = ""
                ebat21.Text = ""
                ebat32.Text = ""
                mm0.Visible = False
                mm1.Visible = False
                mm2.Visible = False
                mm3.Visible = False
                agirlik.Text = "0,00"
                agirlik2.Text = "0,00"
                ebat0.Visible = False
                ebat1.Visible = False
                ebat2.Visible = False
            Else
                'Özkütle=cm3 başına düşen gram değeri.
                'Yuvarlak=3.14xYarıçapxYarıçapxYükseklik
                'Kare=EnxBoyxKalınlık

                agirlik.Text = "0,00"
                agirlik2.Text = "0,00"
                ' The shape text must match a Case string exactly. An item matching none leaves
                ' both results at zero and the box layout as it was.
                Select Case txtSekil.SelectedItem
                    Case "Yuvarlak"
                        ebat02.Text = "Dış Çap"
                        mm0.Visible = True
                        ebat0.Visible = True

                        ebat12.Text = "Uzunluk"
                        ebat1.Visible = True
                        mm1.Visible = True

                        ebat21.Text = ""
                        ebat2.Visible = False
                        ebat3.Visible = False
                        mm2.Visible = False
                        mm3.Visible = False
                        ebat32.Text = ""
                        ' Or evaluates every operand, so the density is converted even when a box
                        ' is empty. A Nothing density converts to 0 and fails the check.
                        If ebat0.Text.Trim = "" Or ebat1.Text = "" Or CDec(txtOzkutle.EditValue) <= 0 Then
                            agirlik2.Text = "0,00"
                            agirlik.Text = "0,00"
                        Else
                            ' Solid round bar: density × d² / 4 × length × π (rounded to ten
                            ' decimals) / 1,000,000. With density 7.85, d 20 and length 1000, this
                            ' gives 785 × 1000 × π = 2,466,150.23, which prints as 2.47.
                            agirlik2.Text = ((((CDec(txtOzkutle.EditValue) * CDec(ebat0.Text) * CDec(ebat0.Text)) / 4) * (CDec(ebat1.Text) * Math.Round(CDec(Math.PI), 10))) / 1000000).ToString("n2")
                            If txtmiktar.EditValue Is Nothing Then
                                agirlik.Text = "0,00"
                            Else
                                If CDec(txtmiktar.EditValue) <> 0 Then
                                    ' The total multiplies the count by the already rounded
                                    ' per-piece text rather than the exact value. For example, 3 ×
                                    ' 2.47 = 7.41. CStr is used, so the total is not forced to two
                                    ' decimals. The same pattern repeats in every shape below.
                                    agirlik.Text = CStr(CDec(txtmiktar.EditValue) * CDec(agirlik2.Text))
                                Else
                                    agirlik.Text = "0,00"
                                End If
                            End If

                        End If

                    Case "Kare/Dikdörtgen Demirler"
                        ebat02.Text = "En"
                        ebat0.Visible = True

                        ebat12.Text = "Boy"
                        ebat1.Visible = True

                        ebat21.Text = "Uzunluk"
                        ebat2.Visible = True

                        ebat3.Visible = False
                        ebat32.Text = ""
                        mm0.Visible = True
                        mm1.Visible = True
                        mm2.Visible = True
                        mm3.Visible = False
                        If ebat0.Text.Trim = "" Or ebat1.Text = "" Or ebat2.Text = "" Or CDec(txtOzkutle.EditValue) <= 0 Then
                            agirlik2.Text = "0,00"
                            agirlik.Text = "0,00"
                        Else
                            ' Solid rectangular bar: density × width × height × length /
                            ' 1,000,000. With 7.85, 20, 30 and 1000, this gives 4,710,000 /
                            ' 1,000,000 = 4.71.
                            agirlik2.Text = ((CDec(txtOzkutle.EditValue) * CDec(ebat0.Text) * CDec(ebat1.Text) * CDec(ebat2.Text)) / 1000000).ToString("n2")
                            If txtmiktar.EditValue Is Nothing Then
                                agirlik.Text = "0,00"
                            Else
                                If CDec(txtmiktar.EditValue) <> 0 Then
                                    agirlik.Text = CStr(CDec(txtmiktar.EditValue) * CDec(agirlik2.Text))
                                Else
                                    agirlik.Text = "0,00"
                                End If
                            End If

                        End If

                    Case "Altı Köşe"
                        ebat02.Text = "Çap"
                        ebat0.Visible = True

                        ebat12.Text = "Uzunluk"
                        ebat1.Visible = True

                        ebat21.Text = ""
                        ebat2.Visible = False

                        ebat3.Visible = False
                        ebat32.Text = ""
                        mm0.Visible = True
                        mm1.Visible = True
                        mm2.Visible = False
                        mm3.Visible = False
                        If ebat0.Text.Trim = "" Or ebat1.Text = "" Or CDec(txtOzkutle.EditValue) <= 0 Then
                            agirlik2.Text = "0,00"
                            agirlik.Text = "0,00"
                        Else
                            ' Hexagon measured across flats: density / 2 × √3 (rounded to 1.732) ×
                            ' d² × length / 1,000,000. With 7.85, d 20 and length 1000, this gives
                            ' 3.925 × 1.732 × 400 × 1000 = 2,719,240, which prints as 2.72.
                            agirlik2.Text = CDec((CDec(txtOzkutle.EditValue) / 2) * Math.Round(Math.Sqrt(3), 3) * CDec(ebat0.Text) * CDec(ebat0.Text) * CDec(ebat1.Text) / 1000000).ToString("n2")
                            If txtmiktar.EditValue Is Nothing Then
                                agirlik.Text = "0,00"
                            Else
                                If CDec(txtmiktar.EditValue) <> 0 Then
                                    agirlik.Text = CStr(CDec(txtmiktar.EditValue) * CDec(agirlik2.Text))
                                Else
                                    agirlik.Text = "0,00"
                                End If
                            End If

                        End If

                    Case "Boru"
                        ebat02.Text = "Dış Çap"
                        ebat0.Visible = True

                        ebat12.Text = "Et Kalınlığı"
                        ebat1.Visible = True

                        ebat21.Text = "Uzunluk"
                        ebat2.Visible = True

                        ebat3.Visible = False
                        ebat32.Text = ""
                        mm0.Visible = True
                        mm1.Visible = True
                        mm2.Visible = True
                        mm3.Visible = False
                        If ebat0.Text.Trim = "" Or ebat1.Text = "" Or ebat2.Text = "" Or CDec(txtOzkutle.EditValue) <= 0 Then
                            agirlik2.Text = "0,00"
                            agirlik.Text = "0,00"
                        Else
                            ' Inner radius equals half the outer diameter minus the wall
                            ' thickness. For example, outer diameter 50 and wall 5 give 20.
                            Dim yaricap As Decimal = (CDec(ebat0.Text) / 2) - CDec(ebat1.Text)
                            ' The ring area π(R² − r²) is multiplied by length and density, then
                            ' divided by 1,000,000. With 50/5, length 1000 and density 7.85, this
                            ' gives π × 225 × 7850 = 5,548,838, which prints as 5.55.
                            agirlik2.Text = ((((CDec(Math.PI) * (CDec(ebat0.Text) / 2) * (CDec(ebat0.Text) / 2)) - (yaricap * yaricap * CDec(Math.PI))) * (CDec(ebat2.Text) * CDec(txtOzkutle.EditValue))) / 1000000).ToString("n2")
                            If txtmiktar.EditValue Is Nothing Then
                                agirlik.Text = "0,00"
                            Else
                                If CDec(txtmiktar.EditValue) <> 0 Then
                                    agirlik.Text = CStr(CDec(txtmiktar.EditValue) * CDec(agirlik2.Text))
                                Else
                                    agirlik.Text = "0,00"
                                End If
                            End If

                        End If
                    Case "Levha - Sac"
                        ebat02.Text = "En"
                        ebat0.Visible = True

                        ebat12.Text = "Boy"
                        ebat1.Visible = True

                        ebat21.Text = "Kalınlık"
                        ebat2.Visible = True

                        ebat3.Visible = False
                        ebat32.Text = ""
                        mm0.Visible = True
                        mm1.Visible = True
                        mm2.Visible = True
                        mm3.Visible = False
                        If ebat0.Text.Trim = "" Or ebat1.Text = "" Or ebat2.Text = "" Or CDec(txtOzkutle.EditValue) <= 0 Then
                            agirlik2.Text = "0,00"
                            agirlik.Text = "0,00"
                        Else
                            ' Plate uses the same product as the rectangular bar, with the third
                            ' box holding thickness instead of length.
                            agirlik2.Text = ((CDec(txtOzkutle.EditValue) * CDec(ebat0.Text) * CDec(ebat1.Text) * CDec(ebat2.Text)) / 1000000).ToString("n2")
                            If txtmiktar.EditValue Is Nothing Then
                                agirlik.Text = "0,00"
                            Else
                                If CDec(txtmiktar.EditValue) <> 0 Then
                                    agirlik.Text = CStr(CDec(txtmiktar.EditValue) * CDec(agirlik2.Text))
                                Else
                                    agirlik.Text = "0,00"
                                End If
                            End If

                        End If
                    Case "Kare/Dikdörtgen Profiller"
                        ebat02.Text = "A Kenarı"
                        ebat0.Visible = True

                        ebat12.Text = "B Kenarı"
                        ebat1.Visible = True

                        ebat21.Text = "Et Kalınlığı"
                        ebat2.Visible = True

                        ebat3.Visible = True
                        ebat32.Text = "Uzunluk"
                        mm0.Visible = True
                        mm1.Visible = True
                        mm2.Visible = True
                        mm3.Visible = True
                        If ebat0.Text.Trim = "" Or ebat1.Text = "" Or ebat2.Text = "" Or ebat3.Text = "" Or CDec(txtOzkutle.EditValue) <= 0 Then
                            agirlik2.Text = "0,00"
                            agirlik.Text = "0,00"
                        Else
                            ' Hollow section area is the outer rectangle minus the inner one
                            ' shrunk by twice the wall on each side. With A 40, B 20 and wall 2,
                            ' this gives 800 − 36 × 16 = 224.
                            Dim Alan As Decimal = (CDec(ebat0.Text) * CDec(ebat1.Text)) - ((CDec(ebat0.Text) - (CDec(ebat2.Text) * 2)) * (CDec(ebat1.Text) - (CDec(ebat2.Text) * 2)))
                            ' The area is multiplied by length in the fourth box and by density,
                            ' then divided by 1,000,000. With 224, 1000 and 7.85, the result is
                            ' 1.76.
                            Dim Hesap As Decimal = (((CDec(txtOzkutle.EditValue) * CDec(ebat3.Text)) * Alan) / 1000000)
                            agirlik2.Text = (Hesap).ToString("n2")
                            If txtmiktar.EditValue Is Nothing Then
                                agirlik.Text = "0,00"
                            Else
                                If CDec(txtmiktar.EditValue) <> 0 Then
                                    agirlik.Text = CStr(CDec(txtmiktar.EditValue) * CDec(agirlik2.Text))
                                Else
                                    agirlik.Text = "0,00"
                                End If
                            End If

                        End If
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the count recomputes both results. A count of zero or empty gives a total of zero.
    ''' </summary>
    Private Sub txtmiktar_TextChanged(sender As Object, e As EventArgs) Handles txtmiktar.TextChanged
        Try
            GetSecim()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmAgirlikHesaplama_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The count is set to 1 again at load, after the constructor already did so.
            txtmiktar.EditValue = 1D
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Opens the material definitions form modally on top. dtMateryal was filled in the
            ' constructor and is not reloaded after the dialog closes.
            Dim Frm As New FrmMateryalTanimlari(False)
            Frm.TopMost = True
            Frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ' Closes the form. Nothing is saved, since all results exist only in the controls.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
