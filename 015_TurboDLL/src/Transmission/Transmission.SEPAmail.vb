Partial Public Module Transmission

    ''' <summary>True when the file is a SEPAmail file: XML whose root is SEPAMAIL (SEPAMAIL_Fichier), or that holds SEPAmail missives.</summary>
    Public Function IsSEPAMAIL(ByVal strFichier As String) As Boolean
        Try
            Using lecteur As Xml.XmlReader = Xml.XmlReader.Create(strFichier, New Xml.XmlReaderSettings With {.XmlResolver = Nothing, .DtdProcessing = Xml.DtdProcessing.Ignore})
                lecteur.MoveToContent()
                If lecteur.LocalName.StartsWith("SEPAMAIL", StringComparison.OrdinalIgnoreCase) Then Return True
                While lecteur.Read()
                    If lecteur.NodeType = Xml.XmlNodeType.Element AndAlso lecteur.LocalName = "sepamail_missive_001" Then Return True
                End While
            End Using
        Catch
        End Try
        Return False
    End Function

End Module
