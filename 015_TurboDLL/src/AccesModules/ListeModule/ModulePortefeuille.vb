Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the bills of exchange (LCR) portfolio: its value (gstrModuleSelectionne, the
    ''' Tag of its group in the navigation bar), its base and its screens (gstrNoeudSelectionne, the
    ''' Tag of their links).
    ''' </summary>
    Public Module ModulePortefeuille

        Public Const PORT_PORTEFEUILLE As String = "11"
        Public Const PORT_CLIENTS As String = "12"
        Public Const PORT_EN_COURS_CC As String = "131"
        Public Const PORT_EN_COURS_CB As String = "132"
        Public Const PORT_HISTORIQUE As String = "14"
        Public Const PORT_RISQUE_CLIENT As String = "15"

        Public Function ValeurModule() As String
            Return "1"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_PTFW
        End Function

    End Module

End Namespace
