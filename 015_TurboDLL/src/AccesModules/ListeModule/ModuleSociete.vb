Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the companies and their accounts: its value (gstrModuleSelectionne, the Tag of
    ''' its group in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of
    ''' their links).
    ''' </summary>
    Public Module ModuleSociete

        Public Const SOC_DOMICILIATION As String = "71"
        Public Const SOC_COMPTE_BANCAIRE As String = "72"
        Public Const SOC_COMPTE_BANCAIRE_DEVISE As String = "73"
        Public Const SOC_COMPTE_LIBRE As String = "74"

        Public Function ValeurModule() As String
            Return "7"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SOCW
        End Function

    End Module

End Namespace
