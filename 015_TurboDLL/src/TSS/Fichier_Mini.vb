Partial Public Module TSS

    ''' <summary>A file to send, with its smartphones (joined by ";"), whether they take it zipped, and its hash.</summary>
    Public Class Fichier_Mini
        Public Property Fichier As String
        Public Property Destinataires As String
        Public Property Zip As Boolean
        Public Property HashB64 As String

        Public Sub New(ByVal strFichier As String, ByVal strDestinataires As String, ByVal blnZip As Boolean, Optional ByVal strHashB64 As String = Nothing)
            Fichier = strFichier
            Destinataires = strDestinataires
            Zip = blnZip
            HashB64 = strHashB64
        End Sub
    End Class

End Module
