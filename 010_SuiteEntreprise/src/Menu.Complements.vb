' Main-menu handlers: two switch the module selected in TurboDLL.General and show the matching
' navigation group, and the third hands on to Toolbar1.
Partial Module Menu

    ' menu "Prélèvement SEPA"
    Friend Sub bbiMainMenuFichiersEuroprelevementSepa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The previous module is recorded on every click, even when the module does not change, so
        ' after a repeat click both values are equal.
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        If TurboDLL.General.gstrModuleSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgSDD
        End If
    End Sub

    ' menu "Page de démarrage"
    Friend Sub bbiMainMenuFichiersPageDeDemarrage_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        ' Clicking the module already selected leaves the navigation group as it is.
        If TurboDLL.General.gstrModuleSelectionne <> TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgDemarrage
        End If
    End Sub

    ' menu "Intégrer les écritures comptables": the same integration as the statements toolbar.
    Friend Sub bbiMainMenuUtilitairesIntegrerLesEcrituresComptables_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Toolbar1.ToolbarIntegrerFichierEcritureComptable()
    End Sub

End Module
