' Checks TurboDLL's module access flags. An invalid serial number must close every module flag and
' clear the Matricule. For a company, access is granted only to the modules it has enabled, plus
' the start page.
Imports TurboDLL.AccesModules.ListeModule

Public Class AccesModulesTests

    <Theory>
    <InlineData("")>
    <InlineData("1023-2-CLIENT-10")>
    <InlineData("1023-2-CLIENT")>
    Public Sub LanceurGeneralMAJPosteAccesModule_NumeroSerieInvalide_ModulesFermes(ByVal strNumeroSerie As String)
        ' What a valid serial would have opened.
        AccesModule.NumeroSerie.SEPACreditTransfert = True
        AccesModule.NumeroSerie.Releve = True
        AccesModule.NumeroSerie.TSS = True
        ' Each of the three InlineData values must be treated as invalid, including the empty
        ' string.
        ConfigXMLSe.NUM_SERIE = strNumeroSerie

        General.LanceurGeneralMAJPosteAccesModule()

        Assert.False(AccesModule.NumeroSerie.SEPACreditTransfert)
        Assert.False(AccesModule.NumeroSerie.Releve)
        Assert.False(AccesModule.NumeroSerie.TSS)
        ' The Matricule is cleared as well, not only the module flags.
        Assert.Equal("", AccesModule.NumeroSerie.Matricule)
    End Sub

    <Fact>
    Public Sub AccesAutoriser_SocieteSansNumeroEmetteurDuModule_Refuse()
        ' Resetting first means Releve is the only flag set by this test.
        AccesModule.Societe.InitialiserAccesModule()
        AccesModule.Societe.Releve = True

        Assert.True(AccesModule.Societe.AccesAutoriser(ModuleReleve.ValeurModule))
        Assert.False(AccesModule.Societe.AccesAutoriser(ModuleSEPACreditTransfert.ValeurModule))
        ' The start page is allowed even though no flag was set for it.
        Assert.True(AccesModule.Societe.AccesAutoriser(ModulePageDemarrage.ValeurModule))
    End Sub

End Class
