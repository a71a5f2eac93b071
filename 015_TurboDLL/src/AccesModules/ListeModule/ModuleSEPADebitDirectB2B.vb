Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the SEPA business-to-business direct debits: its value (gstrModuleSelectionne,
    ''' the Tag of its group in the navigation bar), its base and its screens (gstrNoeudSelectionne,
    ''' the Tag of their links).
    ''' </summary>
    Public Module ModuleSEPADebitDirectB2B

        Public Const SDD_B2B_EN_ATTENTE As String = "B2B1"
        Public Const SDD_B2B_DESTINATAIRES As String = "B2B2"
        Public Const SDD_B2B_BANQUE As String = "B2B3"
        Public Const SDD_B2B_GROUPE_DEST As String = "B2B4"
        Public Const SDD_B2B_GENERATION_AUTOMATIQUE As String = "B2B5"
        Public Const SDD_B2B_GROUPES As String = "B2B6"
        Public Const SDD_B2B_EN_COURS As String = "B2B7"
        Public Const SDD_B2B_HISTORIQUE As String = "B2B8"
        Public Const SDD_B2B_GESTION_DES_MANDATS As String = "B2B9"

        Public Function ValeurModule() As String
            Return "16"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SEPA_DD_B2B
        End Function

    End Module

End Namespace
