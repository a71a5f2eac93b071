' Stands in for the TSS server: a suite it knows (its id, the certificate it signs with, its
' reference date).
Public Class SuiteServeur
    Public Property Id As String
    ''' <summary>The suite's certificate (DER, Base64).</summary>
    Public Property Certificat As String
    Public Property DateReference As String
End Class
