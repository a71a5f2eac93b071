Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the SEPA credit transfers: its value (gstrModuleSelectionne, the Tag of its
    ''' group in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of
    ''' their links).
    ''' </summary>
    Public Module ModuleSEPACreditTransfert

        Public Const SCT_EN_ATTENTE As String = "SCT1"
        Public Const SCT_BENEFICIAIRES As String = "SCT2"
        Public Const SCT_BANQUE As String = "SCT3"
        Public Const SCT_GROUPE_BENEF As String = "SCT4"
        Public Const SCT_GROUPES As String = "SCT5"
        Public Const SCT_EN_COURS As String = "SCT6"
        Public Const SCT_HISTORIQUE As String = "SCT7"

        Public Function ValeurModule() As String
            Return "10"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SEPA_CT
        End Function

    End Module

End Namespace
