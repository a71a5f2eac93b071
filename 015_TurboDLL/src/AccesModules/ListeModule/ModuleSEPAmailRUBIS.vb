Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of SEPAmail RUBIS: its value (gstrModuleSelectionne, the Tag of its group in the
    ''' navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their links).
    ''' </summary>
    Public Module ModuleSEPAmailRUBIS

        Public Const SMR_EN_ATTENTE As String = "SMR1"
        Public Const SMR_DESTINATAIRES As String = "SMR2"
        Public Const SMR_GROUPE_DEST As String = "SMR3"
        Public Const SMR_GENERATION_AUTO As String = "SMR4"
        Public Const SMR_GROUPES As String = "SMR5"
        Public Const SMR_EN_COURS As String = "SMR6"
        Public Const SMR_HISTORIQUE As String = "SMR8"
        Public Const SMR_INFOS_COMPLEMENTAIRES As String = "SMR9"
        Public Const SMR_SUIVI_FLUX As String = "SMR7"

        Public Function ValeurModule() As String
            Return "17"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SMR
        End Function

    End Module

End Namespace
