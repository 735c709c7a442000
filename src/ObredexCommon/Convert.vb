Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection

Namespace ObredexCommon.Obredex
    ''' <summary>Conversions between screen values, SQL parameter text and enums.</summary>
    Public Class Convert
        ''' <summary>A number, numeric text or Nothing as culture-neutral text ("." separator, "0" for empty).</summary>
        Public Function DecimalToSting(value As Object) As String
            Return SayiOku(value).ToString(CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Text of a number (current culture or neutral) as Decimal; empty gives 0.</summary>
        Public Function StringToDecimal(s As String) As Decimal
            Return SayiOku(s)
        End Function

        ''' <summary>The text of a date as yyyyMMdd for SQL; empty or not a date gives "".</summary>
        Public Function DateToSting(value As String) As String
            Dim d As Date
            If String.IsNullOrWhiteSpace(value) Then Return ""
            If Date.TryParse(value, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
               Date.TryParse(value, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                Return d.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
            End If
            Return ""
        End Function

        ''' <summary>"True" (or a flag already stored as "1") gives 1, anything else 0.</summary>
        Public Function BooleanToInteger(value As String) As Integer
            Return If(String.Equals(Trim(value), "True", StringComparison.OrdinalIgnoreCase) OrElse Trim(value) = "1", 1, 0)
        End Function

        ''' <summary>Cleans a code typed by the user: separators (. , - / _ ;) become one space,
        ''' other special characters are dropped, so "600.01-001" gives "600 01 001".</summary>
        Public Function OzelKarakterToString(s As String) As String
            If s Is Nothing Then Return ""
            Dim sb As New Text.StringBuilder
            For Each c As Char In s
                If Char.IsLetterOrDigit(c) Then
                    sb.Append(c)
                ElseIf c = " "c OrElse ".,-/_;\".IndexOf(c) >= 0 Then
                    If sb.Length > 0 AndAlso sb(sb.Length - 1) <> " "c Then sb.Append(" "c)
                End If
            Next
            Return sb.ToString.Trim
        End Function

        ''' <summary>One row per value of the enum (ID = the number, NAME = its description).</summary>
        Public Function EnumToDatatable(enumType As Type) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            Dim gorulen As New HashSet(Of Long)
            For Each f In enumType.GetFields(BindingFlags.Public Or BindingFlags.Static)
                Dim id As Long = System.Convert.ToInt64(f.GetRawConstantValue())
                If gorulen.Add(id) Then dt.Rows.Add(CInt(id), Aciklama(enumType, id))
            Next
            Return dt
        End Function

        ''' <summary>The [Description] text of the value (of the name that carries one), or its name.</summary>
        Public Function EnumToDescriptionStr(value As [Enum]) As String
            If value Is Nothing Then Return ""
            Return Aciklama(value.GetType, System.Convert.ToInt64(value))
        End Function

        Private Shared Function Aciklama(enumType As Type, id As Long) As String
            Dim ad As String = Nothing
            For Each f In enumType.GetFields(BindingFlags.Public Or BindingFlags.Static)
                If System.Convert.ToInt64(f.GetRawConstantValue()) <> id Then Continue For
                Dim a = CType(Attribute.GetCustomAttribute(f, GetType(DescriptionAttribute)), DescriptionAttribute)
                If a IsNot Nothing Then Return a.Description
                If ad Is Nothing Then ad = f.Name
            Next
            Return If(ad, [Enum].GetName(enumType, id))
        End Function

        Private Shared Function SayiOku(value As Object) As Decimal
            If value Is Nothing OrElse IsDBNull(value) Then Return 0D
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim
                If s = "" Then Return 0D
                Dim d As Decimal
                If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
                Throw New FormatException("Sayı değil: " & s)
            End If
            Return System.Convert.ToDecimal(value, CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
