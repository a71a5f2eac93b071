Partial Module Toolbar1

#Region "Déclarations"

#Region "Déclarations des PopUp menus"

    ''' <summary>
    ''' Résumé de pumBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpression.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu

#End Region

#Region "Déclarations des Bar Button Items"

    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesModifier.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesModifier As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeVirementPourCetteRemise.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeVirementPourCetteRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesCreerRemise.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesCreerRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesAjouterLeBeneficiaireAuGroupe.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesAjouterLeBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesModifierLeBeneficiaireDuGoupe.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesModifierLeBeneficiaireDuGoupe As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeBeneficiaireDuGroupe.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeBeneficiaireDuGroupe As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesApercuAvantImpression.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesImprimer.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesAide.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEurovirementsGroupesMiseAJourMontants.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsGroupesMiseAJourMontants As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "VirementsEnCours"

    ''' <summary>
    ''' Résumé de bsiBarreDOutilEurovirementEnCoursApercuAvantImpression.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilEurovirementEnCoursApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionTout.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionElementSelectionne.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEnCoursApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bsiBarreDOutilEurovirementEnCoursImprimer.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilEurovirementEnCoursImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEnCoursImprimerTout.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEnCoursImprimerTout As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEnCoursImprimerElementSelectionne.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEnCoursImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementEnCoursAide.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEnCoursAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Résumé de pumBarreDOutilEurovirementEnCoursImprimer.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEurovirementEnCoursImprimer As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' Résumé de pumBarreDOutilEurovirementEnCoursApercuAvantImpression.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEurovirementEnCoursApercuAvantImpression As DevExpress.XtraBars.PopupMenu

#End Region

#Region "Historique des virements"

    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueCorriger.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueCorriger As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueSupprimer.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueSupprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueLettreDAccompagnement.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueLettreDAccompagnement As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueApercuAvantImpression.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueImprimer.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueExport.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueExport As DevExpress.XtraBars.BarBaseButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilEurovirementHistoriqueAide.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementHistoriqueAide As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "SMR & Prélèvements SMR"

#Region "SMRs en attente"

    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteNouveau.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteNouveau As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteModifier.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteModifier As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteSupprimer.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteSupprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemise.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bciBarreDOutilSMRSMRsEnAttenteRechercher.
    ''' </summary>
    Friend WithEvents bciBarreDOutilSMRSMRsEnAttenteRechercher As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bsiBarreDOutilSMRSMRsEnAttenteApercuAvantImpression.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRSMRsEnAttenteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionTout.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionElementSelectionne.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bsiBarreDOutilSMRSMRsEnAttenteImprimer.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRSMRsEnAttenteImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteImprimerTout.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteImprimerTout As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteImprimerElementSelectionne.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttenteAide.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttenteAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de pumBarreDOutilSMRSMRsEnAttenteSupprimer.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRSMRsEnAttenteSupprimer As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' Résumé de pumBarreDOutilSMRSMRsEnAttenteImprimer.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRSMRsEnAttenteImprimer As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' Résumé de pumBarreDOutilSMRSMRsEnAttenteApercuAvantImpression.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRSMRsEnAttenteApercuAvantImpression As DevExpress.XtraBars.PopupMenu

#End Region

#Region "Préparer la remise"

    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutSelectionner.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutSelectionner As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutDeselectionner.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAnnuler.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAnnuler As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseCreerRemise.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseCreerRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseApercuAvantImpression.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseImprimer.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAide.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAide As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "Bénéficiaires"

    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesNouveau.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesNouveau As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesModifier.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesModifier As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bsiBarreDOutilSMRBeneficiairesSupprimer.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRBeneficiairesSupprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bciBarreDOutilSMRBeneficiairesSupprimerBeneficiaire.
    ''' </summary>
    Friend WithEvents bciBarreDOutilSMRBeneficiairesSupprimerBeneficiaire As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesSupprimerCompteBeneficiaire.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesSupprimerCompteBeneficiaire As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRNouvelleDemandeReglement.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRNouvelleDemandeReglement As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesCopierVers.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesCopierVers As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bciBarreDOutilSMRBeneficiairesRechercher.
    ''' </summary>
    Friend WithEvents bciBarreDOutilSMRBeneficiairesRechercher As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bsiBarreDOutilSMRBeneficiairesApercuAvantImpression.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRBeneficiairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesApercuAvantImpressionTout.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesApercuAvantImpressionElementSelectionne.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bsiBarreDOutilSMRBeneficiairesImprimer.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRBeneficiairesImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesImprimerTout.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesImprimerElementSelectionne.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Résumé de bbiBarreDOutilSMRBeneficiairesAide.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBeneficiairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Résumé de pumBarreDOutilSMRBeneficiairesSupprimer.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRBeneficiairesSupprimer As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' Résumé de pumBarreDOutilSMRBeneficiairesImprimer.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRBeneficiairesImprimer As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' Résumé de pumBarreDOutilSMRBeneficiairesApercuAvantImpression.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRBeneficiairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu

#End Region

#End Region

#End Region

End Module
