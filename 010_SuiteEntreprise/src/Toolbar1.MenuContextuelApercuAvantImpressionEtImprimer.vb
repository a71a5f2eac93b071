#Region " Imports "

Imports DevExpress.XtraBars
Imports SuiteEntreprise.Forms
Imports SuiteEntreprise.Commun
Imports DevExpress.XtraRichEdit
Imports Microsoft.Win32.TaskScheduler

#End Region

Partial Module Toolbar1

#Region " Décalration des variables "

    ' Trésorerie / Rapports / Historique / Suivi des placements / Rapport de placements / Historique des placements excédentaires
    Friend WithEvents bbiBarreDOutilTresorerieHistoriquePlacementExcedentSupprimer As BarButtonItem
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these items, and assigning a new item to the field
    ''' moves those handlers over to it. As members of a Module they are shared, so one set serves
    ''' the whole application.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieHistoriquePlacementExcedentCloturer As BarButtonItem
    ''' <summary>
    ''' Neither method below touches these three buttons. A screen's print or preview state is reset
    ''' only when its items are listed in a method here.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieHistoriquePlacementExcedentAide As BarButtonItem

#End Region

#Region " Toolbar "

#Region "Principale Toolbar"
    ''' <summary>
    ''' Resets the preview and print menus of every portfolio and payment screen to "all items".
    ''' Because module members are shared, this affects every screen at once, not just the one on
    ''' display. Only Checked is written and Enabled is left as it was, so call the Enabled method
    ''' as well when the menus must also be usable. Every item must already be created. An item
    ''' still set to Nothing throws a NullReferenceException at that line. Items handled before it
    ''' keep their new state, because nothing is rolled back.
    ''' </summary>
    Public Sub toolbarCheckedMenuContextuelApercuAvantImpressionEtImprimer()

        ' Portefeuille / Portefeuille en cours / Effets en stock
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionTout.Checked = True
        ' Both sides of the pair are written, so it ends in a known state whatever the user ticked
        ' last. This does not rely on any grouping between the two items to clear the other one.
        bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPortefeuilleEffetsEnStockImprimerTout.Checked = True
        ' Print is reset to the same choice as preview, so the two menus of this screen agree when
        ' the method returns.
        bbiBarreDOutilPortefeuilleEffetsEnStockImprimerElementSelectionne.Checked = False

        ' Portefeuille / Portefeuille en cours / Portefeuille clients
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPortefeuilleClientsImprimerTout.Checked = True
        ' Each screen gets four assignments in the same order: preview all, preview selected,
        ' print all, print selected. Keeping that shape makes an item left out of a block easy to
        ' spot.
        bbiBarreDOutilPortefeuilleClientsImprimerElementSelectionne.Checked = False

        ' Portefeuille / Portefeuille en cours / Portefeuille en cours par code client
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPortefeuilleEnCoursCodeClientImprimerTout.Checked = True
        ' The blocks do not depend on each other. Each one sets only its own screen's items, so
        ' blocks can be reordered or removed without affecting the others.
        bbiBarreDOutilPortefeuilleEnCoursCodeClientImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements / Virements en attente
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementVirementsEnAttenteImprimerTout.Checked = True
        ' The payment screens below follow the portfolio pattern exactly. A new screen with these
        ' menus needs a block here and a matching block in the Enabled method, or it keeps
        ' whatever choice it had before.
        bbiBarreDOutilVirementVirementsEnAttenteImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements / Bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilVirementBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements / Groupes de bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementGroupesDeBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilVirementGroupesDeBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements / Virements en cours
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEnCoursApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementEnCoursApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementEnCoursImprimerTout.Checked = True
        bbiBarreDOutilVirementEnCoursImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Européens / Virements Européens en attente
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimerTout.Checked = True
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Européens / Bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilVirementEuropeenBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Européens / Groupes de bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Européens / Virements Européens en cours
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenEnCoursImprimerTout.Checked = True
        bbiBarreDOutilVirementEuropeenEnCoursImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Internationaux / Virements Internationaux en attente
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteImprimerTout.Checked = True
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Internationaux / Bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilVirementInternationalBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Internationaux / Groupes de bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Virements Internationaux / Virements Internationnaux en cours
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalEnCoursImprimerTout.Checked = True
        bbiBarreDOutilVirementInternationalEnCoursImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / MT101 / MT 101 en attente
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionTout.Checked = True
        ' The screens here share the beneficiaries and groups layout of the other payment
        ' families. Each one still has its own items, so changing one screen's menu never changes
        ' another's.
        bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilMT101MT101EnAttenteImprimerTout.Checked = True
        bbiBarreDOutilMT101MT101EnAttenteImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / MT101 / Bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101BeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilMT101BeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilMT101BeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilMT101BeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / MT101 / Groupes de bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilMT101GroupesDeBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilMT101GroupesDeBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / MT101 / MT 101 en cours
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101EnCoursApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilMT101EnCoursApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilMT101EnCoursImprimerTout.Checked = True
        bbiBarreDOutilMT101EnCoursImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Prélèvements / Prélèvements en attente
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPrelevementPrelevementEnAttenteImprimerTout.Checked = True
        ' The recipients screens use their own names instead of beneficiaries, but they are reset
        ' the same way: all ticked, selected cleared, for both preview and print.
        bbiBarreDOutilPrelevementPrelevementEnAttenteImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Prélèvements / Destinataires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPrelevementDestinatairesImprimerTout.Checked = True
        bbiBarreDOutilPrelevementDestinatairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Prélèvements / Groupes de destinataires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPrelevementGroupesDeDestinatairesImprimerTout.Checked = True
        bbiBarreDOutilPrelevementGroupesDeDestinatairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Prélèvements / Prélèvements en cours
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilPrelevementEnCoursImprimerTout.Checked = True
        bbiBarreDOutilPrelevementEnCoursImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Eurovirement / Eurovirements en attente
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilEurovirementEurovirementsEnAttenteImprimerTout.Checked = True
        bbiBarreDOutilEurovirementEurovirementsEnAttenteImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Eurovirement / Bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilEurovirementBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilEurovirementBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Eurovirement / Groupes de bénéficiaires
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesImprimerTout.Checked = True
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesImprimerElementSelectionne.Checked = False

        ' Moyens de paiement / Eurovirement / Eurovirements en cours
        ' Ouvrir menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionTout.Checked = True
        bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionElementSelectionne.Checked = False
        ' Ouvrir menu contextuel Imprimer
        bbiBarreDOutilEurovirementEnCoursImprimerTout.Checked = True
        ' The last assignment of the method. Once it runs, every listed pair has "all items"
        ' ticked, provided no earlier line threw.
        bbiBarreDOutilEurovirementEnCoursImprimerElementSelectionne.Checked = False

    End Sub

    ''' <summary>
    ''' Enables all four preview and print items on every listed screen, with no condition. The
    ''' selected-item entries are enabled even when nothing is selected. A screen that needs one of
    ''' them disabled must do so after this call, because this method overwrites it with True.
    ''' Checked is not touched here, so the user's last choice stays ticked unless the Checked
    ''' method runs too. The same rule as above applies to items still set to Nothing: the first one
    ''' throws, and the items before it stay enabled.
    ''' </summary>
    Public Sub toolbarEnabledMenuContextuelApercuAvantImpressionEtImprimer()

        ' Portefeuille / Portefeuille en cours / Effets en stock
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionTout.Enabled = True
        ' The selected-item entry is enabled together with the all-items entry, so both choices
        ' are offered whatever the current selection is.
        bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPortefeuilleEffetsEnStockImprimerTout.Enabled = True
        ' Print is enabled along with preview, so a screen never offers preview while leaving
        ' print disabled through this method.
        bbiBarreDOutilPortefeuilleEffetsEnStockImprimerElementSelectionne.Enabled = True

        ' Portefeuille / Portefeuille en cours / Portefeuille clients
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPortefeuilleClientsImprimerTout.Enabled = True
        ' Nothing here depends on data or user rights. A screen that must hide printing for those
        ' reasons has to set Enabled back to False after this call.
        bbiBarreDOutilPortefeuilleClientsImprimerElementSelectionne.Enabled = True

        ' Portefeuille / Portefeuille en cours / Portefeuille en cours par code client
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPortefeuilleEnCoursCodeClientImprimerTout.Enabled = True
        bbiBarreDOutilPortefeuilleEnCoursCodeClientImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements / Virements en attente
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementVirementsEnAttenteImprimerTout.Enabled = True
        ' Setting Enabled to True on an item that is already enabled changes nothing, so calling
        ' this method more than once is harmless.
        bbiBarreDOutilVirementVirementsEnAttenteImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements / Bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilVirementBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements / Groupes de bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementGroupesDeBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilVirementGroupesDeBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements / Virements en cours
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEnCoursApercuAvantImpressionTout.Enabled = True
        ' The block order matches the Checked method, screen by screen. Keeping the two lists in
        ' step makes it easy to see when a screen has been added to one and not the other.
        bbiBarreDOutilVirementEnCoursApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementEnCoursImprimerTout.Enabled = True
        bbiBarreDOutilVirementEnCoursImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Européens / Virements Européens en attente
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimerTout.Enabled = True
        bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Européens / Bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilVirementEuropeenBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Européens / Groupes de bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Européens / Virements Européens en cours
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementEuropeenEnCoursImprimerTout.Enabled = True
        bbiBarreDOutilVirementEuropeenEnCoursImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Internationaux / Virements Internationaux en attente
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteImprimerTout.Enabled = True
        bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Internationaux / Bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilVirementInternationalBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Internationaux / Groupes de bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Virements Internationaux / Virements Internationnaux en cours
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilVirementInternationalEnCoursImprimerTout.Enabled = True
        bbiBarreDOutilVirementInternationalEnCoursImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / MT101 / MT 101 en attente
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionTout.Enabled = True
        ' MT101 screens are handled like the other payment families. All four items are enabled,
        ' whatever the state of the pending or in-progress lists.
        bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilMT101MT101EnAttenteImprimerTout.Enabled = True
        bbiBarreDOutilMT101MT101EnAttenteImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / MT101 / Bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101BeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilMT101BeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilMT101BeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilMT101BeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / MT101 / Groupes de bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilMT101GroupesDeBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilMT101GroupesDeBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / MT101 / MT 101 en cours
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilMT101EnCoursApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilMT101EnCoursApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilMT101EnCoursImprimerTout.Enabled = True
        bbiBarreDOutilMT101EnCoursImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Prélèvements / Prélèvements en attente
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPrelevementPrelevementEnAttenteImprimerTout.Enabled = True
        bbiBarreDOutilPrelevementPrelevementEnAttenteImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Prélèvements / Destinataires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionTout.Enabled = True
        ' The recipients screens are enabled exactly like the beneficiaries screens, all four
        ' items each.
        bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPrelevementDestinatairesImprimerTout.Enabled = True
        bbiBarreDOutilPrelevementDestinatairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Prélèvements / Groupes de destinataires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPrelevementGroupesDeDestinatairesImprimerTout.Enabled = True
        bbiBarreDOutilPrelevementGroupesDeDestinatairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Prélèvements / Prélèvements en cours
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilPrelevementEnCoursImprimerTout.Enabled = True
        bbiBarreDOutilPrelevementEnCoursImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Eurovirement / Eurovirements en attente
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilEurovirementEurovirementsEnAttenteImprimerTout.Enabled = True
        bbiBarreDOutilEurovirementEurovirementsEnAttenteImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Eurovirement / Bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilEurovirementBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilEurovirementBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Eurovirement / Groupes de bénéficiaires
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesImprimerTout.Enabled = True
        bbiBarreDOutilEurovirementGroupesDeBeneficiairesImprimerElementSelectionne.Enabled = True

        ' Moyens de paiement / Eurovirement / Eurovirements en cours
        ' Activer menu contextuel Aperçu avant impression
        bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionTout.Enabled = True
        bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionElementSelectionne.Enabled = True
        ' Activer menu contextuel Imprimer
        bbiBarreDOutilEurovirementEnCoursImprimerTout.Enabled = True
        ' The last assignment. Once it runs, every listed preview and print item is enabled until
        ' other code disables it.
        bbiBarreDOutilEurovirementEnCoursImprimerElementSelectionne.Enabled = True

    End Sub

#End Region

#End Region

End Module
