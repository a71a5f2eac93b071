Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the teletransmission: its value (gstrModuleSelectionne, the Tag of its group
    ''' in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleTransmission

        Public Const TRANS_BOITE_DENVOI As String = "61"
        Public Const TRANS_SERVEUR As String = "62"
        Public Const TRANS_OPERATION As String = "63"
        Public Const TRANS_SCENARIO As String = "64"
        Public Const TRANS_JOURNAL_ACTION As String = "65"
        Public Const TRANS_JOURNAL_TELETRANSMISSION As String = "66"

        Public Function ValeurModule() As String
            Return "6"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_ETEW
        End Function

    End Module

End Namespace
