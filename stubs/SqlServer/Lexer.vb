' Stand-in for SQL Server: the T-SQL tokenizer.
Public Class Tok
    ''' <summary>K: "n" name (Parts), "s" string, "d" number, "v" variable, "o" operator.</summary>
    Public K As String, T As String, Parts As List(Of String), Quoted As Boolean
    ''' <summary>Upper-case keyword if this is a plain one-part name, else "".</summary>
    Public ReadOnly Property Kw As String
        Get
            If K = "n" AndAlso Parts.Count = 1 AndAlso Not Quoted Then Return Parts(0).ToUpperInvariant()
            Return ""
        End Get
    End Property
    Public ReadOnly Property Last As String
        Get
            Return Parts(Parts.Count - 1)
        End Get
    End Property
    Public Function Is_(op As String) As Boolean
        Return K = "o" AndAlso T = op
    End Function
    Public Overrides Function ToString() As String
        If K = "n" Then Return String.Join(".", Parts)
        If K = "s" Then Return "'" & T & "'"
        Return T
    End Function
End Class

Public Module Lexer
    Public Function Lex(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
                Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2) : Continue While
            End If
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New Text.StringBuilder
                i += 1
                While i < n
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(s(i)) : i += 1
                End While
                i += 1
                r.Add(New Tok With {.K = "s", .T = sb.ToString()}) : Continue While
            End If
            If Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim st = i
                ' An exponent is taken only before a digit or "-", so 1e+5 becomes the tokens 1,
                ' e, +, 5, and 0x1F becomes 0 and the name x1F, while SQL Server reads each as one
                ' constant.
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c OrElse ((s(i) = "e"c OrElse s(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(s(i + 1)) OrElse s(i + 1) = "-"c)))
                    If (s(i) = "e"c OrElse s(i) = "E"c) Then i += 1
                    i += 1
                End While
                r.Add(New Tok With {.K = "d", .T = s.Substring(st, i - st)}) : Continue While
            End If
            If c = "@"c Then
                Dim st = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "@"c OrElse s(i) = "#"c OrElse s(i) = "$"c) : i += 1 : End While
                r.Add(New Tok With {.K = "v", .T = s.Substring(st, i - st)}) : Continue While
            End If
            ' Double-quoted text is always a name here, as with QUOTED_IDENTIFIER ON; with that
            ' option OFF, SQL Server reads it as a string.
            If c = "["c OrElse c = """"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                ' a name of one or more dotted parts: a, [a], a.b, db..t, t.*
                Dim tk As New Tok With {.K = "n", .Parts = New List(Of String)}
                Do
                    If i < n AndAlso (s(i) = "["c OrElse s(i) = """"c) Then
                        Dim close = If(s(i) = "["c, "]"c, """"c)
                        Dim sb As New Text.StringBuilder
                        i += 1
                        While i < n
                            If s(i) = close Then
                                If i + 1 < n AndAlso s(i + 1) = close Then sb.Append(close) : i += 2 : Continue While
                                Exit While
                            End If
                            sb.Append(s(i)) : i += 1
                        End While
                        i += 1
                        tk.Parts.Add(sb.ToString()) : tk.Quoted = True
                    ElseIf i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "#"c) Then
                        Dim st = i
                        While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "#"c OrElse s(i) = "$"c OrElse s(i) = "@"c) : i += 1 : End While
                        tk.Parts.Add(s.Substring(st, i - st))
                    ElseIf i < n AndAlso s(i) = "*"c AndAlso tk.Parts.Count > 0 Then
                        tk.Parts.Add("*") : i += 1 : Exit Do
                    Else
                        tk.Parts.Add("")
                    End If
                    If i < n AndAlso s(i) = "."c Then i += 1 Else Exit Do
                Loop
                r.Add(tk) : Continue While
            End If
            Dim two = If(i + 1 < n, s.Substring(i, 2), "")
            If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "||" OrElse two = "!<" OrElse two = "!>" Then
                r.Add(New Tok With {.K = "o", .T = two}) : i += 2 : Continue While
            End If
            r.Add(New Tok With {.K = "o", .T = c.ToString()}) : i += 1
        End While
        Return r
    End Function

    ''' <summary>Index of the ")" matching the "(" at i.</summary>
    Public Function Match(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).Is_("(") Then d += 1
            If t(j).Is_(")") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Throw New SqlErr(102, "Incorrect syntax near '('.")
    End Function

    ''' <summary>Splits t(a..b) at top-level commas into [start,end) ranges.</summary>
    Public Function Split(t As List(Of Tok), a As Integer, b As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), d = 0, st = a
        For j = a To b - 1
            If t(j).Is_("(") Then d += 1
            If t(j).Is_(")") Then d -= 1
            If d = 0 AndAlso t(j).Is_(",") Then r.Add({st, j}) : st = j + 1
        Next
        If b > st Then r.Add({st, b})
        Return r
    End Function
End Module
