''' <summary>
''' Holds a mandate as plain string fields, dates and flags included, so no parsing or validation
''' happens here.
''' </summary>
Public Class clsMandat
    Public SOC_CODE As String
    Public MANDAT_REF As String
    Public MANDAT_TYPE As String
    Public MANDAT_DATE_SIGN As String
    Public MANDAT_DEMAT As String
    Public MANDAT_FIRST As String
    Public MANDAT_LAST_DATE_USE As String
    Public DOD_CODE As String
    Public MANDAT_TERMINE As String
    Public ETAT_MANDAT As String
    Public MIGRATION As String
    Public MIGRATION_EFFECTUEE As String
    Public MANDAT_ICS As String
    Public DATE_CREATION As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Fills only reference, state, signature date and the two migration fields; the rest stay
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal MANDAT_REFpp As String, ByVal ETAT_MANDATpp As String, ByVal MANDAT_DATE_SIGNpp As String, ByVal MIGRATIONpp As String, ByVal MIGRATION_EFFECTUEEpp As String)
        MANDAT_REF = MANDAT_REFpp
        ETAT_MANDAT = ETAT_MANDATpp
        MANDAT_DATE_SIGN = MANDAT_DATE_SIGNpp
        MIGRATION = MIGRATIONpp
        MIGRATION_EFFECTUEE = MIGRATION_EFFECTUEEpp
    End Sub

    ''' <summary>
    ''' Joins reference, state, signature date and MIGRATION_EFFECTUEE with single spaces, skipping
    ''' MIGRATION.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MANDAT_REF & " " & ETAT_MANDAT & " " & MANDAT_DATE_SIGN & " " & MIGRATION_EFFECTUEE
    End Function

End Class
