Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the SEPA direct debits: its value (gstrModuleSelectionne, the Tag of its group
    ''' in the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleSEPADebitDirect

        Public Const SDD_EN_ATTENTE As String = "SDD1"
        Public Const SDD_DESTINATAIRES As String = "SDD2"
        Public Const SDD_BANQUE As String = "SDD3"
        Public Const SDD_GROUPE_DEST As String = "SDD4"
        Public Const SDD_GENERATION_AUTOMATIQUE As String = "SDD5"
        Public Const SDD_GROUPES As String = "SDD6"
        Public Const SDD_EN_COURS As String = "SDD7"
        Public Const SDD_HISTORIQUE As String = "SDD8"
        Public Const SDD_GESTION_DES_MANDATS As String = "SDD9"

        Public Function ValeurModule() As String
            Return "11"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SEPA_DD
        End Function

    End Module

End Namespace
