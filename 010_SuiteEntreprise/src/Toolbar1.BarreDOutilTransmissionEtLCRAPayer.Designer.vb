Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking


Partial Module Toolbar1

    Friend WithEvents bbiBarreDOutilReleveInformationsComplementairesEditerLettreNotif As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesCorriger As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiIntegrerEnPrevisionnel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiAjouterUnePieceJointe As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiSynchroniser As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiValiderRefuser As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiToutRemettreADisposition As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiVALNOTRA As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiValider As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiToutValider As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiRefuser As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiToutRefuser As DevExpress.XtraBars.BarItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionBoiteDEnvoiAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pumBarreDOutilTransmissionBoiteDEnvoiSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiBarreDOutilTransmissionServeursNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionServeursModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionServeursSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionServeursApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionServeursImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionServeursAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsLancer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsSupprimerLOperation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsSupprimerLeFichier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilTransmissionOperationsImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsImprimerOperations As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsImprimerFichier As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilTransmissionOperationsAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pumBarreDOutilTransmissionOperationsImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiBarreDOutilTransmissionScenariosLancer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionScenariosNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionScenariosModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionScenariosSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionScenariosApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionScenariosImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionScenariosAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalActionApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalActionImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalActionAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpressionDetail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalTeletransmissionImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTransmissionJournalTeletransmissionAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurFichiersEnAttenteToutSigner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurFichiersEnAttenteSigner As DevExpress.XtraBars.BarButtonItem
End Module
