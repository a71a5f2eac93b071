''' <summary>
''' TurboDLL.SDDSaveLoad: what the SEPA direct debits read and write in their bases, the names of
''' the fields of MANDAT (and of the tables joined to it) and the sequence types of a mandate.
''' </summary>
Public Module SDDSaveLoad

    ' Les états d'un mandat (séquence du prélèvement).
    Public Const FRST As String = "FRST"
    Public Const RCUR As String = "RCUR"
    Public Const FNAL As String = "FNAL"
    ''' <summary>The last use of a mandate: written FNAL, as the schemes name it.</summary>
    Public Const FINAL As String = FNAL
    Public Const OOFF As String = "OOFF"

    ' Les champs de MANDAT.
    Public Const CHAMP_ID_MANDAT As String = "ID_MANDAT"
    Public Const CHAMP_SOC_CODE As String = "SOC_CODE"
    Public Const CHAMP_DOD_CODE As String = "DOD_CODE"
    Public Const CHAMP_MANDAT_REF As String = "MANDAT_REF"
    Public Const CHAMP_MANDAT_TYPE As String = "MANDAT_TYPE"
    Public Const CHAMP_MANDAT_DATE_SIGN As String = "MANDAT_DATE_SIGN"
    Public Const CHAMP_MANDAT_LAST_DATE_USE As String = "MANDAT_LAST_DATE_USE"
    Public Const CHAMP_ETAT_MANDAT As String = "ETAT_MANDAT"
    Public Const CHAMP_MIGRATION As String = "MIGRATION"
    Public Const CHAMP_MANDAT_ICS As String = "MANDAT_ICS"
    Public Const CHAMP_REFERENCE_FIXE As String = "REFERENCE_FIXE"
    Public Const CHAMP_MANDAT_TERMINE As String = "MANDAT_TERMINE"
    Public Const CHAMP_NUM_INCREMENT_CONVERSION As String = "NUM_INCREMENT_CONVERSION"
    Public Const CHAMP_DATE_CREATION As String = "DATE_CREATION"
    Public Const CHAMP_DATE_EMISSION_FIRST As String = "DATE_EMISSION_FIRST"

    ' Le champ de NO_EMETTEUR (numéro d'émetteur, ICS).
    Public Const CHAMP_DOS_EMETTEUR As String = "DOS_EMETTEUR"

End Module
