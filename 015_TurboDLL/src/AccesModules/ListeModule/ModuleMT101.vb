Namespace AccesModules.ListeModule

    ''' <summary>
    ''' The module of the MT101 transfers: its value (gstrModuleSelectionne, the Tag of its group in
    ''' the navigation bar), its base and its screens (gstrNoeudSelectionne, the Tag of their
    ''' links).
    ''' </summary>
    Public Module ModuleMT101

        Public Const MT101_VIREMENT_EN_ATTENTE As String = "RFT1"
        Public Const MT101_BENEFICIAIRES As String = "RFT2"
        Public Const MT101_BANQUE As String = "RFT3"
        Public Const MT101_PAYS_DEVISES As String = "RFT4"
        Public Const MT101_GROUPE_BENEF As String = "RFT5"
        Public Const MT101_VIREMENTS_GROUPES As String = "RFT6"
        Public Const MT101_EN_COURS As String = "RFT7"
        Public Const MT101_HISTORIQUE As String = "RFT8"

        Public Function ValeurModule() As String
            Return "13"
        End Function

        Public Function BDD() As BaseDeDonnees.ListeBDD
            Return BaseDeDonnees.ListeBDD.SE_MT101
        End Function

    End Module

End Namespace
