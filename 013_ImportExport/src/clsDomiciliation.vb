' String fields only, no logic; each starts as Nothing until assigned.
Imports ClassImpression


Public Class clsDomiciliation
    Public AGENCE As String
    Public ID_BENEF_DEST As String
    Public ID_BANQUE As String
    Public IBAN As String

    Public Sub New()
    End Sub
End Class
