Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the international transfers: its value (gstrModuleSelectionne, the Tag of its
    ''' group in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of
    ''' their links).
    ''' </summary>
    Public Module ModuleVIRINT

        Public Const VIRINT_VIREMENT_EN_ATTENTE As String = "81"
        Public Const VIRINT_BENEFICIAIRES As String = "82"
        Public Const VIRINT_BANQUE As String = "83"
        Public Const VIRINT_PAYS_DEVISES As String = "84"
        Public Const VIRINT_GROUPE_BENEF As String = "85"
        Public Const VIRINT_VIREMENTS_GROUPES As String = "86"
        Public Const VIRINT_EN_COURS As String = "87"
        Public Const VIRINT_HISTORIQUE As String = "88"

        Public Function ValeurModule() As String
            Return "8"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_VIRINTW
        End Function

    End Module

End Namespace
