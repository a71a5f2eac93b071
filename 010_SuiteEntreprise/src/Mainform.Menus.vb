' Three main-menu items whose clicks are passed, with their sender and arguments unchanged, to the
' handlers of the same name in module Menu, where the module switch and the integration are done.
Partial Public Class Mainform

    ' Three main-menu items redirected to module Menu (Menu.Complements.vb) like the others
    ' (Mainform.RedirectbbiMainMenu.vb).
    Private Sub RedirectbbiMainMenuFichiersEuroprelevementSepa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersEuroprelevementSepa.ItemClick
        ' The Menu handlers take the ItemClick signature but use neither sender nor e.
        SuiteEntreprise.Menu.bbiMainMenuFichiersEuroprelevementSepa_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersPageDeDemarrage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersPageDeDemarrage.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersPageDeDemarrage_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesIntegrerLesEcrituresComptables_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesIntegrerLesEcrituresComptables.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesIntegrerLesEcrituresComptables_ItemClick(sender, e)
    End Sub

End Class
