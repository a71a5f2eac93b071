Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the European transfers: its value (gstrModuleSelectionne, the Tag of its group
    ''' in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleVIREUR

        Public Const VIREUR_VIREMENT_EN_ATTENTE As String = "81"
        Public Const VIREUR_BENEFICIAIRES As String = "82"
        Public Const VIREUR_BANQUE As String = "83"
        Public Const VIREUR_GROUPE_BENEF As String = "84"
        Public Const VIREUR_VIREMENTS_GROUPES As String = "85"
        Public Const VIREUR_EN_COURS As String = "86"
        Public Const VIREUR_HISTORIQUE As String = "87"

        Public Function ValeurModule() As String
            Return "8"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_VIREUR
        End Function

    End Module

End Namespace
