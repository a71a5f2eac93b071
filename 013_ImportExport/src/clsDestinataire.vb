' Public string fields describing a recipient, with no logic; every field starts as Nothing.
Imports ClassImpression


Public Class clsDestinataire
    Public DEST_CODE As String
    Public DEST_RS As String
    Public DEST_AD1 As String
    Public DEST_AD2 As String
    Public DEST_MAIL As String
    Public DEST_REF As String
    Public DEST_CODEPAYS As String
    Public DEST_TYPE_JURIDIQUE As String

    Public Sub New()
    End Sub

End Class
