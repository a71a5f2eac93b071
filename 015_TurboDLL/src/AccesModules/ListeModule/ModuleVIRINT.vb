Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the international transfers: its value (gstrModuleSelectionne, the Tag of its
    ''' group in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of
    ''' their links).
    ''' </summary>
    Public Module ModuleVIRINT

        Public Const VIRINT_VIREMENT_EN_ATTENTE As String = "41"
        Public Const VIRINT_BENEFICIAIRES As String = "42"
        Public Const VIRINT_BANQUE As String = "43"
        Public Const VIRINT_PAYS_DEVISES As String = "44"
        Public Const VIRINT_GROUPE_BENEF As String = "45"
        Public Const VIRINT_VIREMENTS_GROUPES As String = "46"
        Public Const VIRINT_EN_COURS As String = "47"
        Public Const VIRINT_HISTORIQUE As String = "48"

        Public Function ValeurModule() As String
            Return "4"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_VIRINTW
        End Function

    End Module

End Namespace
