Partial Public Module General

    ''' <summary>
    ''' Reads values out of a file written with XML elements, as plain text: the file need not be a
    ''' whole XML document (an INI file may carry an element such as &lt;NUM_SERIE&gt;).
    ''' </summary>
    Public Class BasicXmlReader
        Private ReadOnly _strContenu As String

        Public Sub New(ByVal strFichier As String)
            _strContenu = If(File.Exists(strFichier), File.ReadAllText(strFichier, System.Text.Encoding.Default), "")
        End Sub

        ''' <summary>
        ''' The text of the first element of that name (between &lt;name&gt; and &lt;/name&gt;, or
        ''' "" for &lt;name/&gt;); "" when there is none, or an exception when blnObligatoire.
        ''' </summary>
        Public Function GetFirstElementValue(ByVal strElement As String, Optional ByVal blnObligatoire As Boolean = False) As String
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(_strContenu, "<" & System.Text.RegularExpressions.Regex.Escape(strElement) & "(\s[^>]*)?(/>|>(?<v>.*?)</" & System.Text.RegularExpressions.Regex.Escape(strElement) & "\s*>)", System.Text.RegularExpressions.RegexOptions.Singleline)
            If m.Success Then Return System.Net.WebUtility.HtmlDecode(m.Groups("v").Value)
            If blnObligatoire Then Throw New InvalidDataException("Élément " & strElement & " absent.")
            Return ""
        End Function
    End Class

End Module
