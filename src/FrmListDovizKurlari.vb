' Loads exchange rates from an XML document at the address in the application settings, turns them
' into a six-column text table and binds that table to the grid. Binding happens on form load and
' on refresh, and both only bind a non-null result and then stamp the update time. Export hands
' the grid view to an export dialog, and each handler reports errors through the shared message
' helper.
Imports System.Net
Imports System.Net.WebRequestMethods
Imports System.Xml
Imports System.Xml.Serialization
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

Public Class FrmListDovizKurlari

    ''' <summary>
    ''' Shared by every handler and by KURLAR to show caught exceptions.
    ''' </summary>
    Private Msg As New Messages(Islemler.ApplicationName)
    
    Private Sub frm_dovizkurlari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dtKur As DataTable = KURLAR()
            ' KURLAR returns Nothing after it has already reported an error, so the grid keeps its
            ' previous data and time.
            If dtKur Is Nothing Then Exit Sub
            GridControl2.DataSource = dtKur
            txttar.Caption = "Son Güncelleme :" & Now.ToString("dd.MM.yyyy - HH:mm:ss")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            Dim dtKur As DataTable = KURLAR()
            If dtKur Is Nothing Then Exit Sub
            GridControl2.DataSource = dtKur
            txttar.Caption = "Son Güncelleme :" & Now.ToString("dd.MM.yyyy - HH:mm:ss")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Public Function KURLAR() As DataTable
        Try
            ' This setting applies to the whole process, so every later request it makes also uses
            ' TLS 1.2.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
            Dim dt As DataTable = New DataTable()
            Dim strurl As String = My.Settings.DovizKurlariAdres
            Dim xmldoc As XmlDocument = New XmlDocument()
            ' Load accepts a URL or a file path; download or parse failures fall to the catch.
            xmldoc.Load(strurl)

            dt.Columns.Add("Cinsi")
            dt.Columns.Add("Kisaltma")
            dt.Columns.Add("Alis")
            dt.Columns.Add("Satis")
            dt.Columns.Add("Efektif Alis")
            dt.Columns.Add("Efektif Satis")


            Dim node As XmlNode = xmldoc.SelectSingleNode("/Tarih_Date/Tarih")
            Dim currency As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency")
            Dim isim As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency/Isim")
            Dim kod As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency/@Kod")
            Dim forexBuying As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency/ForexBuying")
            Dim forexSelling As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency/ForexSelling")
            Dim BanknoteBuying As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency/BanknoteBuying")
            Dim BanknoteSelling As XmlNodeList = xmldoc.SelectNodes("/Tarih_Date/Currency/BanknoteSelling")

            Dim row As DataRow


            ' Always reads exactly 19 entries; with fewer, Item(I) returns Nothing, the access
            ' throws, and the method reports the error and returns Nothing.
            For I As Integer = 0 To 18
                row = dt.NewRow()
                row.Item(0) = isim.Item(I).InnerText.ToString
                row.Item(1) = kod.Item(I).InnerText.ToString
                ' Turns a decimal point into a comma, e.g. "32.1234" becomes "32,1234"; the result
                ' stays text.
                row.Item(2) = Replace(forexBuying.Item(I).InnerText.ToString, ".", ",")
                row.Item(3) = Replace(forexSelling.Item(I).InnerText.ToString, ".", ",")
                row.Item(4) = Replace(BanknoteBuying.Item(I).InnerText.ToString, ".", ",")
                row.Item(5) = Replace(BanknoteSelling.Item(I).InnerText.ToString, ".", ",")

                dt.Rows.Add(row)
            Next

            Return dt
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Function

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Using disposes the dialog once it closes.
            Using frmExport As New FrmExport(GridViewDovKurList, "Döviz Kurları")
                frmExport.ShowDialog()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
