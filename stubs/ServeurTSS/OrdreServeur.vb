' Stands in for the TSS server: what it knows of a file for a smartphone (the order id is the
' file's hash): its state, who sent it, who signed it.
Public Class OrdreServeur
    Public Property IdSuite As String
    Public Property Hash As String
    Public Property IdValnotra As String
    Public Property NomFichier As String
    Public Property Action As String = "PENDING"
    Public Property SentBy As String
    Public Property SentAt As String
    Public Property SignedBy As String
    Public Property SignedAt As String
End Class
