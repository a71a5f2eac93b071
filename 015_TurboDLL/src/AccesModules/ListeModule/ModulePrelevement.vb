Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the direct debits: its value (gstrModuleSelectionne, the Tag of its group in
    ''' the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModulePrelevement

        Public Const PREL_PRELEVEMENT_EN_ATTENTE As String = "41"
        Public Const PREL_DESTINATAIRES As String = "42"
        Public Const PREL_GROUPE_DEST As String = "43"
        Public Const PREL_GENERATION_AUTOMATIQUE As String = "44"
        Public Const PREL_PRELEVEMENTS_GROUPES As String = "45"
        Public Const PREL_EN_COURS As String = "46"
        Public Const PREL_HISTORIQUE As String = "47"

        Public Function ValeurModule() As String
            Return "4"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_PREW
        End Function

    End Module

End Namespace
