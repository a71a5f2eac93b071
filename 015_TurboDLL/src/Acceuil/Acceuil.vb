Imports System.Xml

''' <summary>
''' TurboDLL.Acceuil: what the home page of the suite reads from accueil.XML (beside the
''' programs): the number of mandates the licence allows.
''' </summary>
Partial Public Module Acceuil

    ' Joined from 013 (General.RapportEtControleBicIban.vb).
    ''' <summary>
    ''' The number of mandates allowed (the first NB_MANDATS of accueil.XML): 0 for an empty or
    ''' non-numeric value, -1 when the file or the element is missing or unreadable.
    ''' </summary>
    Public Function GetLimiteMandat() As Integer
        Dim strPath As String
        strPath = IO.Path.Combine(RepertoireProgramme(), "accueil.XML")

        If Not IO.File.Exists(strPath) Then
            Return -1
        End If

        Try

            Dim xmlDoc As XmlDocument = New XmlDocument()
            xmlDoc.Load(strPath)

            'Get a list of XmlNodes under the Root Node
            Dim xmlNodeLst As XmlNodeList = xmlDoc.GetElementsByTagName("NB_MANDATS")

            If Not (xmlNodeLst Is Nothing OrElse xmlNodeLst.Count <= 0) Then

                Dim valeur As Integer = TransformeCInt(xmlNodeLst.Item(0).InnerText)
                Return valeur
            End If
        Catch

        End Try

        Return -1

    End Function

End Module
