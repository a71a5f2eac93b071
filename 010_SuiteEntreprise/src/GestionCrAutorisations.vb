''' <summary>
''' Codes of the operations queued for the rating services' portfolio (liste_operations.TYPE_OPE,
''' read back by CofaceRatingGestionListeOperation and EllisphereSychroGlobale: 2 stops watching
''' the client).
''' </summary>
Public Module GestionCrAutorisations
    Public Enum ListeCodeOpCr
        ARRET_DEFINITIF_CLIENT = 2
    End Enum
End Module
