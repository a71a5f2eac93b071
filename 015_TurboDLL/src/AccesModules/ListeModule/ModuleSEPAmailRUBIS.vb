Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of SEPAmail RUBIS: its value (gstrModuleSelectionne, the Tag of its group in the
    ''' navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their links).
    ''' </summary>
    Public Module ModuleSEPAmailRUBIS

        Public Const SMR_EN_ATTENTE As String = "1701"
        Public Const SMR_DESTINATAIRES As String = "1702"
        Public Const SMR_GROUPE_DEST As String = "1703"
        Public Const SMR_GENERATION_AUTO As String = "1704"
        Public Const SMR_GROUPES As String = "1705"
        Public Const SMR_EN_COURS As String = "1706"
        Public Const SMR_HISTORIQUE As String = "1707"
        Public Const SMR_INFOS_COMPLEMENTAIRES As String = "1708"
        Public Const SMR_SUIVI_FLUX As String = "1709"

        Public Function ValeurModule() As String
            Return "17"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_SMR
        End Function

    End Module

End Namespace
