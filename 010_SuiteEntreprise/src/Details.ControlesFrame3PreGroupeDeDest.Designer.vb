Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Module Details

    Friend WithEvents lciFrame3PreGroupeDeDestLibelle As LayoutControlItem
    Friend WithEvents lblFrame3PreGroupeDeDestLibelle As LabelControl
    Friend WithEvents lcFrame3PreGroupeDeDest As LayoutControl
    Friend WithEvents lblFrame3PreGroupeDeDestEMail As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestReference As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestEquivalent As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestMontant As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestTelephone As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestCpVille As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestComplement As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestAdresse As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestRIB As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestCompteBancaire As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestNom As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestCodeDest As LabelControl
    Friend WithEvents lcgFrame3PreGroupeDeDest As LayoutControlGroup
    Friend WithEvents esiFrame3PreGroupeDeDest3 As EmptySpaceItem
    Friend WithEvents siFrame3PreGroupeDeDest1 As SplitterItem
    Friend WithEvents esiFrame3PreGroupeDeDest2 As EmptySpaceItem
    Friend WithEvents esiFrame3PreGroupeDeDest1 As EmptySpaceItem
    Friend WithEvents lcgFrame3PreGroupeDeDestDetailDuVirement As LayoutControlGroup
    Friend WithEvents lciFrame3PreGroupeDeDestMontant As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestEquivalent As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestReference As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestCompteBancaire As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestRIB As LayoutControlItem
    Friend WithEvents lcgFrame3PreGroupeDeDestDetailDuDest As LayoutControlGroup
    Friend WithEvents lciFrame3PreGroupeDeDestCodeDest As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestNom As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestAdresse As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestComplement As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestCpVille As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestTelephone As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestEmail As LayoutControlItem
    Friend WithEvents lblFrame3PreGroupeDeDestPrelPermanent As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestNbDeDest As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestDatePremierPrel As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestDateDernierPrel As LabelControl
    Friend WithEvents lblFrame3PreGroupeDeDestPeriodicite As LabelControl
    Friend WithEvents lcgFrame3PreGroupeDeDestAutomatisation As LayoutControlGroup
    Friend WithEvents lciFrame3PreGroupeDeDestPeriodicite As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestDatePremierPrel As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestPrelPermanent As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestNbDePrel As LayoutControlItem
    Friend WithEvents lciFrame3PreGroupeDeDestDateDernierPrel As LayoutControlItem
    Friend WithEvents pcFrame3PreGroupeDeDest As PanelControl
End Module
