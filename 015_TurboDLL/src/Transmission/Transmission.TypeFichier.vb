Imports System.Xml

''' <summary>
''' TurboDLL.Transmission: the files sent to the banks. This part tells the kind of a SEPA file.
''' </summary>
Partial Public Module Transmission

    ''' <summary>
    ''' The kind of a SEPA XML file by the namespace (or the name) of its root: "SCTv3"
    ''' (pain.001.001.02), "SCTv4" (pain.001.001.03), "SDD" (pain.008.001.02), "SMR" (a file of
    ''' SEPAmail missives); "" for any other file or one that can't be read.
    ''' </summary>
    Public Function GetFileTypeXMLSepa(ByVal strFichier As String) As String
        Try
            Using lecteur As XmlReader = XmlReader.Create(strFichier, New XmlReaderSettings With {.XmlResolver = Nothing, .DtdProcessing = DtdProcessing.Ignore})
                lecteur.MoveToContent()
                Select Case lecteur.NamespaceURI
                    Case "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02" : Return "SCTv3"
                    Case "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03" : Return "SCTv4"
                    Case "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02" : Return "SDD"
                End Select
                If lecteur.LocalName = "SEPAMAIL_Fichier" Then Return "SMR"
            End Using
        Catch
        End Try
        Return ""
    End Function

End Module
