' Stands in for the TSS server: a message it received (kept as recus\<numero>_<type>.xml), with
' what it carried: the smartphones it was for and the files or accounts in it.
Public Class MessageRecu
    Public Property Numero As Integer
    Public Property Type As String
    Public Property IdSuite As String
    Public Property Action As String
    Public Property OrderId As String
    Public Property Destinataires As String
    ''' <summary>The files (USERS_ORDER) or the accounts (USERS_RELEVE) carried, joined by ";".</summary>
    Public Property Contenu As String
    Public Property Fichier As String
End Class
