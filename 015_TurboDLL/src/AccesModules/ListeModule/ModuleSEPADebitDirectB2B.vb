Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the SEPA business-to-business direct debits: its value (gstrModuleSelectionne,
    ''' the Tag of its group in the navigation bar), its base and its screens (gstrNoeudSelectionne,
    ''' the Tag of their links).
    ''' </summary>
    Public Module ModuleSEPADebitDirectB2B

        Public Const SDD_B2B_EN_ATTENTE As String = "1601"
        Public Const SDD_B2B_DESTINATAIRES As String = "1602"
        Public Const SDD_B2B_BANQUE As String = "1603"
        Public Const SDD_B2B_GROUPE_DEST As String = "1604"
        Public Const SDD_B2B_GENERATION_AUTOMATIQUE As String = "1605"
        Public Const SDD_B2B_GROUPES As String = "1606"
        Public Const SDD_B2B_EN_COURS As String = "1607"
        Public Const SDD_B2B_HISTORIQUE As String = "1608"
        Public Const SDD_B2B_GESTION_DES_MANDATS As String = "1609"

        Public Function ValeurModule() As String
            Return "16"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SEPA_DD_B2B
        End Function

    End Module

End Namespace
