Imports System.Text

''' <summary>
''' The RichTextBox of the profiles form (SQL Server migration log) and of the mailing form, whose
''' formatted letter goes out as the HTML body of the mail: ConvertToHTML writes the box's text
''' with its bold, italic, underline, colour, font and alignment, paragraph by paragraph.
''' </summary>
Public Class RichTextBoxEx
    Inherits RichTextBox

    Public Shared Function ConvertToHTML(ByVal rtb As RichTextBox) As String
        Dim sb As New StringBuilder("<html><body>")
        Dim strTexte As String = rtb.Text
        Dim intSelDebut As Integer = rtb.SelectionStart, intSelLongueur As Integer = rtb.SelectionLength
        Dim intDebutParagraphe As Integer = 0
        While intDebutParagraphe <= strTexte.Length
            Dim intFin As Integer = strTexte.IndexOf(vbLf, intDebutParagraphe)
            If intFin = -1 Then intFin = strTexte.Length
            rtb.Select(intDebutParagraphe, 0)
            Dim strAlignement As String = If(rtb.SelectionAlignment = HorizontalAlignment.Center, "center", If(rtb.SelectionAlignment = HorizontalAlignment.Right, "right", "left"))
            sb.Append("<p style=""margin:0;text-align:" & strAlignement & """>")
            Dim i As Integer = intDebutParagraphe
            While i < intFin
                ' A run: the characters that share the first one's font and colour.
                rtb.Select(i, 1)
                Dim police As Font = rtb.SelectionFont
                Dim couleur As Color = rtb.SelectionColor
                Dim j As Integer = i + 1
                While j < intFin
                    rtb.Select(j, 1)
                    If Not Object.Equals(rtb.SelectionFont, police) OrElse rtb.SelectionColor <> couleur Then Exit While
                    j += 1
                End While
                Dim strRun As String = System.Net.WebUtility.HtmlEncode(strTexte.Substring(i, j - i).Replace(vbCr, ""))
                If police IsNot Nothing Then
                    If police.Bold Then strRun = "<b>" & strRun & "</b>"
                    If police.Italic Then strRun = "<i>" & strRun & "</i>"
                    If police.Underline Then strRun = "<u>" & strRun & "</u>"
                    If police.Strikeout Then strRun = "<s>" & strRun & "</s>"
                    sb.AppendFormat("<span style=""font-family:'{0}';font-size:{1}pt;color:{2}"">{3}</span>", police.FontFamily.Name, police.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture), ColorTranslator.ToHtml(couleur), strRun)
                Else
                    sb.Append(strRun)
                End If
                i = j
            End While
            If intFin = intDebutParagraphe Then sb.Append("&nbsp;")
            sb.Append("</p>")
            intDebutParagraphe = intFin + 1
        End While
        rtb.Select(intSelDebut, intSelLongueur)
        sb.Append("</body></html>")
        Return sb.ToString
    End Function

End Class
