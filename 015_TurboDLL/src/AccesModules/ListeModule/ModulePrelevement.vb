Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the direct debits: its value (gstrModuleSelectionne, the Tag of its group in
    ''' the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModulePrelevement

        Public Const PREL_PRELEVEMENT_EN_ATTENTE As String = "31"
        Public Const PREL_DESTINATAIRES As String = "32"
        Public Const PREL_GROUPE_DEST As String = "33"
        Public Const PREL_GENERATION_AUTOMATIQUE As String = "34"
        Public Const PREL_PRELEVEMENTS_GROUPES As String = "35"
        Public Const PREL_EN_COURS As String = "36"
        Public Const PREL_HISTORIQUE As String = "37"

        Public Function ValeurModule() As String
            Return "3"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_PREW
        End Function

    End Module

End Namespace
