Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the treasury (its screens stand in the statements module): its base and its
    ''' screens (gstrNoeudSelectionne, the Tag of their links).
    ''' </summary>
    Public Module ModuleTresorerie

        Public Const TRESO_RAPPROCHEMENT As String = "1201"
        Public Const TRESO_GROUPE_DE_COMPTE As String = "1202"
        Public Const TRESO_VIREMENTS_EQUILIBRAGE As String = "1203"
        Public Const TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE As String = "1204"
        Public Const TRESO_PLACEMENT_EXCEDENT As String = "1205"
        Public Const TRESO_HISTORIQUE_PLACEMENT As String = "1206"

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_TRESORERIE
        End Function

    End Module

End Namespace
