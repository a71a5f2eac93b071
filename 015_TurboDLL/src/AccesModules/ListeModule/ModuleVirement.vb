Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the transfers: its value (gstrModuleSelectionne, the Tag of its group in the
    ''' navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their links).
    ''' </summary>
    Public Module ModuleVirement

        Public Const VIR_VIREMENT_EN_ATTENTE As String = "21"
        Public Const VIR_BENEFICIAIRES As String = "22"
        Public Const VIR_GROUPE_BENEF As String = "23"
        Public Const VIR_VIREMENTS_GROUPES As String = "24"
        Public Const VIR_EN_COURS As String = "25"
        Public Const VIR_HISTORIQUE As String = "26"
        Public Const VIR_GENERATION_AUTOMATIQUE As String = "27"

        Public Function ValeurModule() As String
            Return "2"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_VIRW
        End Function

    End Module

End Namespace
