Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the treasury (its screens stand in the statements module): its base and its
    ''' screens (gstrNoeudSelectionne, the Tag of their links).
    ''' </summary>
    Public Module ModuleTresorerie

        Public Const TRESO_RAPPROCHEMENT As String = "TRESORAPPRO"
        Public Const TRESO_GROUPE_DE_COMPTE As String = "TRESOGROUPECOMPTE"
        Public Const TRESO_VIREMENTS_EQUILIBRAGE As String = "TRESOVIREQUI"
        Public Const TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE As String = "TRESOHISTOVIREQUI"
        Public Const TRESO_PLACEMENT_EXCEDENT As String = "TRESOPLACEMENT"
        Public Const TRESO_HISTORIQUE_PLACEMENT As String = "TRESOHISTOPLACEMENT"

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_TRESORERIE
        End Function

    End Module

End Namespace
