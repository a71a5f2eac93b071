Imports System.IO
Imports System.Xml

Namespace Global.TurboDLL.GestionFichierXML

    ''' <summary>
    ''' An XML file opened as a document, to read, add and remove the elements under a root element.
    ''' The index given with a root name chooses among the elements of that name.
    ''' </summary>
    Public Class XMLFile

        Private strCheminFichier As String
        Public XDoc As XmlDocument

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Loads the file; XDoc stays Nothing when it is missing or is not XML.
        ''' </summary>
        Public Sub New(ByVal strCheminFichierPP As String)
            strCheminFichier = strCheminFichierPP
            Try
                Dim doc As New XmlDocument()
                doc.Load(strCheminFichierPP)
                XDoc = doc
            Catch ex As Exception
                XDoc = Nothing
            End Try
        End Sub

        Public Function GetXMLDocument() As XmlDocument
            Return XDoc
        End Function

        Public Function GetRootElement() As XmlElement
            If XDoc Is Nothing Then Return Nothing
            Return XDoc.DocumentElement
        End Function

        Private Function RecupererRacine(ByVal strRoot As String, ByVal intIndex As Integer) As XmlElement
            If XDoc Is Nothing Then Return Nothing
            Dim racines As XmlNodeList = XDoc.GetElementsByTagName(strRoot)
            If intIndex < 0 OrElse intIndex >= racines.Count Then Return Nothing
            Return CType(racines(intIndex), XmlElement)
        End Function

        Private Function RecupererElement(ByVal strRoot As String, ByVal strNom As String, ByVal intIndex As Integer) As XmlElement
            Dim racine As XmlElement = RecupererRacine(strRoot, intIndex)
            If racine Is Nothing Then Return Nothing
            For Each noeud As XmlNode In racine.ChildNodes
                If noeud.NodeType = XmlNodeType.Element AndAlso noeud.Name = strNom Then Return CType(noeud, XmlElement)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' The text of the element, or Nothing when there is no such element.
        ''' </summary>
        Public Function GetElementValue(ByVal strRoot As String, ByVal strNom As String, ByVal intIndex As Integer) As String
            Dim element As XmlElement = RecupererElement(strRoot, strNom, intIndex)
            If element Is Nothing Then Return Nothing
            Return element.InnerText
        End Function

        Public Sub RemoveElement(ByVal strRoot As String, ByVal strNom As String, ByVal intIndex As Integer)
            Dim element As XmlElement = RecupererElement(strRoot, strNom, intIndex)
            If element IsNot Nothing Then element.ParentNode.RemoveChild(element)
        End Sub

        ''' <summary>
        ''' Adds the element, with its text, as the last child of the root element.
        ''' </summary>
        Public Sub CreateElement(ByVal strRoot As String, ByVal strNom As String, ByVal strValeur As String, ByVal intIndex As Integer)
            Dim racine As XmlElement = RecupererRacine(strRoot, intIndex)
            If racine Is Nothing Then Return
            Dim element As XmlElement = XDoc.CreateElement(strNom)
            element.InnerText = strValeur
            racine.AppendChild(element)
        End Sub

        Public Sub SaveFile(ByVal flux As Stream)
            XDoc.Save(flux)
        End Sub

        Public Sub SaveFile(ByVal strCheminFichierPP As String)
            XDoc.Save(strCheminFichierPP)
        End Sub

        Public Sub CloseFile()
            XDoc = Nothing
        End Sub

    End Class

End Namespace
