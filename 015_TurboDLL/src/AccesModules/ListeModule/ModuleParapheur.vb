Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the signing book: its value (gstrModuleSelectionne, the Tag of its group in
    ''' the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleParapheur

        Public Const PARAPH_FICHIERS_EN_ATTENTE As String = "PARAPH1"
        Public Const PARAPH_HISTORIQUE As String = "PARAPH2"

        Public Function ValeurModule() As String
            Return "15"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_PARAPHEUR
        End Function

    End Module

End Namespace
