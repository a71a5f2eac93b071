Partial Public Module TSS

    ''' <summary>
    ''' The administration address of the TSS server, told of the end of the enrolment of a suite
    ''' (?matricule=...&amp;id=...&amp;req=END, both encrypted): bpeuro.ini [TSS] AdresseAdmin, else
    ''' the address of the TSS server itself (as gstrServeurTSS).
    ''' </summary>
    Public gstrServeurAdmin As String = "https://valnotra.server.example/"

End Module
