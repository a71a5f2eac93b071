' Stands in for the TSS server: a validation or refusal that a smartphone gave for files (their
' hashes joined by "|"), waiting to be relayed to its suite until the suite acknowledges it.
Public Class ValidationServeur
    Public Property IdSuite As String
    Public Property IdValnotra As String
    Public Property Hashes As String
    Public Property Action As String = "ACCEPTED"
    Public Property DateAction As Date = Now
End Class
