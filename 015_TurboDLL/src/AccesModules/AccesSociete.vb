Namespace AccesModules

    ''' <summary>
    ''' The modules that the selected company has emitter numbers for (NO_EMETTEUR.APPL_CODE of its
    ''' accounts: TPFW, GTVW, GTAW, TRVW, VIREUR, VIRINT, RFT, SCT).
    ''' </summary>
    Public Class AccesSociete
        Public Property Portefeuille As Boolean
        Public Property Virement As Boolean
        Public Property Prelevement As Boolean
        Public Property Releve As Boolean
        Public Property VirementEuropeen As Boolean
        Public Property VirementInternational As Boolean
        Public Property MT101 As Boolean
        Public Property SCT As Boolean

        ''' <summary>Closes every module, before the company's are read.</summary>
        Public Sub InitialiserAccesModule()
            Portefeuille = False
            Virement = False
            Prelevement = False
            Releve = False
            VirementEuropeen = False
            VirementInternational = False
            MT101 = False
            SCT = False
        End Sub

        ''' <summary>
        ''' Whether the company may be used in the module (a ListeModule value); the modules that
        ''' need no emitter number are always open.
        ''' </summary>
        Public Function AccesAutoriser(ByVal strModule As String) As Boolean
            Select Case strModule
                Case ListeModule.ModulePortefeuille.ValeurModule : Return Portefeuille
                Case ListeModule.ModuleVirement.ValeurModule : Return Virement
                Case ListeModule.ModulePrelevement.ValeurModule : Return Prelevement
                Case ListeModule.ModuleReleve.ValeurModule : Return Releve
                Case ListeModule.ModuleVIREUR.ValeurModule : Return VirementEuropeen
                Case ListeModule.ModuleVIRINT.ValeurModule : Return VirementInternational
                Case ListeModule.ModuleMT101.ValeurModule : Return MT101
                Case ListeModule.ModuleSEPACreditTransfert.ValeurModule : Return SCT
            End Select
            Return True
        End Function

    End Class

End Namespace
