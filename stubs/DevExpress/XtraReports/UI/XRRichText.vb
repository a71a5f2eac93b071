' Stand-in for DevExpress.XtraReports.UI.XRRichText: formatted text (RTF); the plain renderer
' prints its text without the formatting.
Imports System.Text

Namespace DevExpress.XtraReports.UI
    Public Class XRRichText
        Inherits XRControl

        Private mRtf As String = ""

        Public Property Rtf As String
            Get
                Return mRtf
            End Get
            Set(ByVal value As String)
                mRtf = If(value, "")
                MyBase.Text = RtfToText(mRtf)
            End Set
        End Property

        Public Property SerializableRtfString As String
            Get
                Return Rtf
            End Get
            Set(ByVal value As String)
                Rtf = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                ' Setting Text empties Rtf here, so Rtf reads as an empty string afterwards,
                ' whereas DevExpress gives the RTF of the new text.
                mRtf = ""
            End Set
        End Property

        Public Sub LoadFile(ByVal path As String)
            Dim content As String = IO.File.ReadAllText(path, Encoding.Default)
            If content.TrimStart().StartsWith("{\rtf") Then
                Rtf = content
            Else
                Text = content
            End If
        End Sub

        ' The text of an RTF document: paragraphs become lines; groups of fonts, colours, styles,
        ' pictures and other hidden parts are left out.
        Friend Shared Function RtfToText(ByVal rtf As String) As String
            If Not rtf.TrimStart().StartsWith("{\rtf") Then Return rtf
            Dim hidden As String() = {"fonttbl", "colortbl", "stylesheet", "info", "pict", "header", "footer", "listtable",
                "listoverridetable", "themedata", "latentstyles", "datastore", "xmlnstbl", "rsidtbl", "generator", "*"}
            Dim sb As New StringBuilder
            Dim states As New Stack(Of Boolean)
            Dim skipping As Boolean = False
            Dim groupStart As Boolean = False
            Dim fallback As Integer = 0
            Dim i As Integer = 0
            While i < rtf.Length
                Dim ch As Char = rtf(i)
                i += 1
                If ch = "{"c Then
                    states.Push(skipping)
                    groupStart = True
                    Continue While
                End If
                If ch = "}"c Then
                    skipping = If(states.Count > 0, states.Pop(), False)
                    groupStart = False
                    Continue While
                End If
                Dim firstInGroup As Boolean = groupStart
                groupStart = False
                Dim output As String = Nothing
                If ch = "\"c AndAlso i < rtf.Length Then
                    Dim n As Char = rtf(i)
                    If Char.IsLetter(n) Then
                        Dim start As Integer = i
                        While i < rtf.Length AndAlso Char.IsLetter(rtf(i))
                            i += 1
                        End While
                        Dim word As String = rtf.Substring(start, i - start)
                        Dim numStart As Integer = i
                        If i < rtf.Length AndAlso (rtf(i) = "-"c OrElse Char.IsDigit(rtf(i))) Then
                            i += 1
                            While i < rtf.Length AndAlso Char.IsDigit(rtf(i))
                                i += 1
                            End While
                        End If
                        Dim param As String = rtf.Substring(numStart, i - numStart)
                        If i < rtf.Length AndAlso rtf(i) = " "c Then i += 1
                        If firstInGroup AndAlso hidden.Contains(word) Then skipping = True
                        Select Case word
                            Case "par", "line", "row"
                                output = vbCrLf
                            Case "tab", "cell"
                                output = vbTab
                            Case "u"
                                Dim code As Integer = Integer.Parse(param)
                                If Not skipping Then sb.Append(ChrW(If(code < 0, code + 65536, code)))
                                fallback = 1
                                Continue While
                        End Select
                        If output Is Nothing Then Continue While
                    ElseIf n = "*"c Then
                        i += 1
                        If firstInGroup Then skipping = True
                        Continue While
                    ElseIf n = "'"c AndAlso i + 2 < rtf.Length Then
                        ' Hex escapes are always read as code page 1252, whereas an RTF reader
                        ' follows the document's \ansicpg.
                        output = Encoding.GetEncoding(1252).GetString({Convert.ToByte(rtf.Substring(i + 1, 2), 16)})
                        i += 3
                    Else
                        output = n.ToString()
                        i += 1
                    End If
                ElseIf ch = vbCr(0) OrElse ch = vbLf(0) Then
                    Continue While
                Else
                    output = ch.ToString()
                End If
                If fallback > 0 Then
                    fallback -= 1
                ElseIf Not skipping Then
                    sb.Append(output)
                End If
            End While
            Return sb.ToString().TrimEnd()
        End Function
    End Class
End Namespace
