Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the SEPA direct debits: its value (gstrModuleSelectionne, the Tag of its group
    ''' in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleSEPADebitDirect

        Public Const SDD_EN_ATTENTE As String = "1101"
        Public Const SDD_DESTINATAIRES As String = "1102"
        Public Const SDD_BANQUE As String = "1103"
        Public Const SDD_GROUPE_DEST As String = "1104"
        Public Const SDD_GENERATION_AUTOMATIQUE As String = "1105"
        Public Const SDD_GROUPES As String = "1106"
        Public Const SDD_EN_COURS As String = "1107"
        Public Const SDD_HISTORIQUE As String = "1108"
        Public Const SDD_GESTION_DES_MANDATS As String = "1109"

        Public Function ValeurModule() As String
            Return "11"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SEPA_DD
        End Function

    End Module

End Namespace
