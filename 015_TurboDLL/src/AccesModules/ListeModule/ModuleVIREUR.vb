Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the European transfers: its value (gstrModuleSelectionne, the Tag of its group
    ''' in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleVIREUR

        Public Const VIREUR_VIREMENT_EN_ATTENTE As String = "31"
        Public Const VIREUR_BENEFICIAIRES As String = "32"
        Public Const VIREUR_BANQUE As String = "33"
        Public Const VIREUR_GROUPE_BENEF As String = "34"
        Public Const VIREUR_VIREMENTS_GROUPES As String = "35"
        Public Const VIREUR_EN_COURS As String = "36"
        Public Const VIREUR_HISTORIQUE As String = "37"

        Public Function ValeurModule() As String
            Return "3"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_VIREUR
        End Function

    End Module

End Namespace
