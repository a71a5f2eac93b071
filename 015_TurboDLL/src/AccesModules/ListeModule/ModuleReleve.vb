Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the bank statements: its value (gstrModuleSelectionne, the Tag of its group in
    ''' the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleReleve

        ' Each screen's grid lies on the page kpFrame2_<code> of the main window.
        Public Const REL_FICHIERS_A_INTEGRER As String = "51"
        Public Const REL_RELEVE As String = "52"
        Public Const REL_ECRITURES As String = "53"
        Public Const REL_TABLEAU_DE_TRESORERIE As String = "54"
        Public Const REL_TABLEAU_DE_TRESORERIE_DETAILLE As String = "55"
        Public Const REL_INFORMATIONS_COMPLEMENTAIRES As String = "56"
        Public Const REL_REPONSE_AUX_LCR As String = "57"
        Public Const REL_INTEGRATION_ECRITURES_COMPTABLES As String = "58"

        Public Function ValeurModule() As String
            Return "5"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_RELW
        End Function

    End Module

End Namespace
