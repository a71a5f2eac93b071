' Stands in for the TSS server: everything it keeps (etat.xml of its folder).
Imports System.Xml.Serialization

Public Class EtatServeur
    Public Property Suites As New List(Of SuiteServeur)
    Public Property Smartphones As New List(Of SmartphoneServeur)
    Public Property Ordres As New List(Of OrdreServeur)
    Public Property Validations As New List(Of ValidationServeur)
    Public Property Recus As New List(Of MessageRecu)

    Public Shared Function Charger(ByVal strFichier As String) As EtatServeur
        If Not File.Exists(strFichier) Then Return New EtatServeur()
        Using fs As New FileStream(strFichier, FileMode.Open, FileAccess.Read)
            Return CType(New XmlSerializer(GetType(EtatServeur)).Deserialize(fs), EtatServeur)
        End Using
    End Function

    Public Sub Enregistrer(ByVal strFichier As String)
        Using fs As New FileStream(strFichier, FileMode.Create, FileAccess.Write)
            Dim xs As New XmlSerializer(GetType(EtatServeur))
            xs.Serialize(fs, Me)
        End Using
    End Sub
End Class
