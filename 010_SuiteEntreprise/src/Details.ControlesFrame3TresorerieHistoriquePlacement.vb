' Holds module-level references to the DevExpress controls of a treasury placement-history panel,
' with no logic of its own. An XtraTabControl carries three pages (OPCVM, DAT and Empty), and the
' OPCVM and DAT pages each use a LayoutControl whose group, items and spacers arrange the labels.
' Because these are fields of a Module, one set of controls is shared by all code that uses
' Details. Each field is Nothing until it is assigned.
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraLayout

Partial Module Details

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this field, so assigning a new control here moves
    ''' those handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents xtcFrame3TresorerieHistoriquePlacement As XtraTabControl
    Friend WithEvents xtpFrame3TresorerieHistoriqueOPCVM As XtraTabPage
    Friend WithEvents xtpFrame3TresorerieHistoriqueDAT As XtraTabPage
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMOperationOPCVM As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue As LabelControl
    ''' <summary>
    ''' A third tab page beside the OPCVM and DAT pages, declared with no layout or labels of its
    ''' own in this module.
    ''' </summary>
    Friend WithEvents xtpFrame3TresorerieHistoriqueEmpty As XtraTabPage
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMInteret As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMEnStock As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMMontantOpe As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMCodeIsin As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMNom As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementOPCVMValeurTotale As LabelControl
    ''' <summary>
    ''' The DAT labels start here, and they are the controls that the DAT layout items below place
    ''' on their page.
    ''' </summary>
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDAT As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementIntitule As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATCapital As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATDuree As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATDateOuverture As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATCompteDePlacementBanque As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATDureeRestante As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATDateClotureShow As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATDateCloture As LabelControl
    ''' <summary>
    ''' A TrackBarControl among the OPCVM labels, written with its full namespace even though
    ''' DevExpress.XtraEditors is already imported, so both forms refer to the same type.
    ''' </summary>
    Friend WithEvents tbcFrame3TresorerieHistoriquePlacementOPCVMDuree As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDAT11 As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATInteret As LabelControl
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATTaux As LabelControl
    ''' <summary>
    ''' The DAT page's layout control sizes and positions its labels through the layout group and
    ''' items that follow.
    ''' </summary>
    Friend WithEvents lcFrame3TresorerieHistoriquePlacementDAT As LayoutControl
    Friend WithEvents lcgFrame3TresorerieHistoriquePlacementDAT As LayoutControlGroup
    ''' <summary>
    ''' Each layout item hosts one label, and a label is arranged only once an item holds it, so a
    ''' new label needs its own item here.
    ''' </summary>
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATComptePlacementIntitule As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATCapital As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATDateOuverture As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATComptePlacementBanque As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATDuree As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATDateCloture As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATInteret As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATTaux As LayoutControlItem
    Friend WithEvents lblFrame3TresorerieHistoriquePlacementDATDateOuvertureShow As LabelControl
    ''' <summary>
    ''' An EmptySpaceItem hosts no control and only fills space in a layout group.
    ''' </summary>
    Friend WithEvents esiFrame3TresorerieHistoriquePlacement3 As EmptySpaceItem
    ''' <summary>
    ''' The OPCVM page repeats the DAT pattern with its own layout control, group, one item per
    ''' label, and spacers.
    ''' </summary>
    Friend WithEvents lcFrame3TresorerieHistoriquePlacementOPCVM As LayoutControl
    Friend WithEvents lcgFrame3TresorerieHistoriquePlacementOPCVM As LayoutControlGroup
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMNom As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMCodeIsin As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMValeurActuelle As LayoutControlItem
    Friend WithEvents esiFrame3TresorerieHistoriquePlacementOPCVM As EmptySpaceItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMRefCompteTitre As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMInterlocuteurOpe As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMMontantOrigineValue As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMQuantiteOperation As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMMontantOpe As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMInteret As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMEnStock As LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementOPCVMValeurTotale As LayoutControlItem
    ''' <summary>
    ''' These spacer names do not follow one numbering scheme, so find them by their exact names
    ''' when changing the layout.
    ''' </summary>
    Friend WithEvents esiFrame3TresorerieHistoriquePlacementOPCVM1 As EmptySpaceItem
    Friend WithEvents esiFrame3TresorerieHistoriquePlacemen1 As EmptySpaceItem
    Friend WithEvents esiFrame3TresorerieHistoriquePlacement2 As EmptySpaceItem
End Module
