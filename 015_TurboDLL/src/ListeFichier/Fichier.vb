Imports System.Xml.Serialization

Namespace ListeFichier

    ''' <summary>One file of a Liste_Fichier: its full path, as the element's text.</summary>
    Public Class Fichier
        <XmlText()>
        Public Property Value As String
    End Class

End Namespace
