Imports System.Globalization
Imports System.Xml

Namespace ObredexCommon.Obredex.Views
    ''' <summary>Today's exchange rates from the central bank's daily XML feed.</summary>
    Public Class DovizKurlari
        ''' <summary>Address of the feed (a URL or a local file path); the start sets it from its settings.</summary>
        Public Shared Property Adres As String = "https://www.tcmb.gov.tr/kurlar/today.xml"

        ''' <summary>One row per currency: Kisaltma, Alis, Satis, Efektif Alis, Efektif Satis
        ''' (as published; an empty rate is DBNull).</summary>
        Public ReadOnly Property List As DataTable
            Get
                Dim dt As New DataTable
                dt.Columns.Add("Kisaltma", GetType(String))
                For Each c In {"Alis", "Satis", "Efektif Alis", "Efektif Satis"}
                    dt.Columns.Add(c, GetType(Decimal))
                Next
                Dim doc As New XmlDocument
                doc.Load(Adres)
                For Each cur As XmlElement In doc.SelectNodes("//Currency")
                    Dim r = dt.NewRow
                    r("Kisaltma") = If(cur.GetAttribute("Kod"), "").Trim
                    If r("Kisaltma").ToString = "" Then r("Kisaltma") = cur.GetAttribute("CurrencyCode").Trim
                    Dim alanlar = {"ForexBuying", "ForexSelling", "BanknoteBuying", "BanknoteSelling"}
                    For i = 0 To 3
                        Dim n = cur.SelectSingleNode(alanlar(i))
                        Dim d As Decimal
                        If n IsNot Nothing AndAlso Decimal.TryParse(n.InnerText.Trim, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then r(i + 1) = d
                    Next
                    dt.Rows.Add(r)
                Next
                Return dt
            End Get
        End Property
    End Class
End Namespace
