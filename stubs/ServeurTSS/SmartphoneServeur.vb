' Stands in for the TSS server: a smartphone of a suite, and the date up to which it received
' its statements.
Public Class SmartphoneServeur
    Public Property Id As String
    Public Property IdSuite As String
    Public Property Profil As String
    Public Property State As String = "OK"
    Public Property Zip As Boolean
    Public Property Commentaire As String
    Public Property DateReception As Date = New Date(1970, 1, 1)
End Class
