Namespace AccesModules

    ''' <summary>
    ''' The modules that the profile logged in may use (its AUTORISATIONS in Config.XML, set at
    ''' login); they count only when profiles are managed.
    ''' </summary>
    Public Class AccesProfil
        Public Property Portefeuille As Boolean
        Public Property Virement As Boolean
        Public Property VirementEuropeen As Boolean
        Public Property VirementInternational As Boolean
        Public Property MT101 As Boolean
        Public Property Prelevement As Boolean
        Public Property Releve As Boolean
        Public Property Transmission As Boolean
        Public Property Societe As Boolean
        Public Property SEPACreditTransfert As Boolean
        Public Property SEPADebitDirect As Boolean
        Public Property SEPADebitDirectB2b As Boolean
        Public Property SEPAmailRUBIS As Boolean
    End Class

End Namespace
