' Stand-in for iTextSharp's iTextSharp.text.pdf.parser.PdfTextExtractor, which the served LGPL port
' lacks. It reads the text-showing operators (Tj, TJ, ' and ") of the page content that the served
' PdfReader gives, one line a text line; literal and hex strings, single-byte fonts only.
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.iTextSharp.text.pdf.parser
    Public Class PdfTextExtractor
        Public Shared Function GetTextFromPage(ByVal reader As iTextSharp.text.pdf.PdfReader, ByVal page As Integer) As String
            Dim content = Encoding.GetEncoding(1252).GetString(reader.GetPageContent(page))
            Dim sb As New StringBuilder
            Dim line As New StringBuilder
            ' a literal string, a hex string, an array, or an operator
            For Each m As Match In Regex.Matches(content, "\((?:\\.|[^\\)])*\)|<[0-9A-Fa-f\s]*>|\[|\]|[A-Za-z'""*]+")
                Dim t = m.Value
                If t.StartsWith("(") Then
                    line.Append(Unescape(t.Substring(1, t.Length - 2)))
                ElseIf t.StartsWith("<") Then
                    Dim hex = Regex.Replace(t, "[<>\s]", "")
                    For i = 0 To hex.Length - 2 Step 2
                        line.Append(ChrW(Convert.ToInt32(hex.Substring(i, 2), 16)))
                    Next
                ElseIf t = "T*" OrElse t = "Td" OrElse t = "TD" OrElse t = "'" OrElse t = """" OrElse t = "ET" Then
                    If line.Length > 0 Then sb.AppendLine(line.ToString())
                    line.Clear()
                End If
            Next
            If line.Length > 0 Then sb.AppendLine(line.ToString())
            Return sb.ToString()
        End Function

        Private Shared Function Unescape(ByVal s As String) As String
            Return Regex.Replace(s, "\\([0-7]{1,3}|.)", Function(m)
                                                             Dim c = m.Groups(1).Value
                                                             If Char.IsDigit(c(0)) Then Return ChrW(Convert.ToInt32(c, 8)).ToString()
                                                             Select Case c
                                                                 Case "n" : Return vbLf
                                                                 Case "r" : Return vbCr
                                                                 Case "t" : Return vbTab
                                                                 Case Else : Return c
                                                             End Select
                                                         End Function)
        End Function
    End Class
End Namespace
