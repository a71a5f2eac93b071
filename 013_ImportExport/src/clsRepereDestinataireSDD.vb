' Carries one recipient repère record for SDD processing as public string fields, amounts, dates
' and counts included, so callers parse them; the class has no behavior and every field starts as
' Nothing.
Imports ClassImpression


Public Class clsRepereDestinataireSDD
    Public ID_DEST As String
    Public DOD_CODE As String
    Public DEST_REPERE As String
    Public DEST_MONTANT As String
    Public DEST_DEVISE As String
    Public DEST_RI As String
    Public DEST_REF_ID As String
    Public DEST_ECO As String
    Public DEST_CODEPAYS_BDF As String
    Public DEST_AUTO As String
    Public DEST_PERIODICITE As String
    Public DEST_PREMIER_AVP As String
    Public DEST_NB_AVP As String
    Public DEST_FIN_AVP As String
    Public DEST_TOP_DATE As String
    Public ULTDEB_RS As String
    Public ID_MANDAT As String

    Public Sub New()
    End Sub
End Class
