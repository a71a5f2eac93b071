Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the SEPA credit transfers: its value (gstrModuleSelectionne, the Tag of its
    ''' group in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of
    ''' their links).
    ''' </summary>
    Public Module ModuleSEPACreditTransfert

        Public Const SCT_EN_ATTENTE As String = "1001"
        Public Const SCT_BENEFICIAIRES As String = "1002"
        Public Const SCT_BANQUE As String = "1003"
        Public Const SCT_GROUPE_BENEF As String = "1004"
        Public Const SCT_GROUPES As String = "1005"
        Public Const SCT_EN_COURS As String = "1006"
        Public Const SCT_HISTORIQUE As String = "1007"

        Public Function ValeurModule() As String
            Return "10"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SEPA_CT
        End Function

    End Module

End Namespace
