' Declares the module-level controls of the frame3SocieteComptesEnDevises screen. They are a
' DevExpress layout control and its groups, layout items, splitter and empty space items, plus
' labels and check edits. Because Details is a Module, every field is shared, so the program works
' with a single set of these controls, and Friend exposes them across the assembly. WithEvents
' lets procedures bind to their events with Handles clauses. Each field is Nothing until an
' instance is assigned to it.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout

Partial Module Details


#Region "Initialisation de la frame3SocieteComptesEnDevises"

	''' <summary>
	''' Empty space items fill blank cells of the layout so neighbouring items keep their positions.
	''' </summary>
	Friend WithEvents esiFrame3SocieteComptesEnDevises2 As EmptySpaceItem
	''' <summary>
	''' The layout control is the host: groups, items, splitters and empty space items appear only
	''' when they belong to its item tree.
	''' </summary>
	Friend WithEvents lcFrame3SocieteComptesEnDevises As LayoutControl
	''' <summary>
	''' LabelControl shows text but takes no typing, so these fields are read-only to the user and
	''' change only through their Text.
	''' </summary>
	Friend WithEvents lblFrame3SocieteComptesEnDevisesBanqueCodePays As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesBanqueAD3 As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesBanqueAD2 As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesBanqueAD1 As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesNomFichier As LabelControl
	''' <summary>
	''' CheckEdit controls are the only editable inputs declared here; each one holds a checked
	''' state.
	''' </summary>
	Friend WithEvents ceFrame3SocieteComptesEnDevisesAPPLMT101 As CheckEdit
	Friend WithEvents ceFrame3SocieteComptesEnDevisesAPPLVirInt As CheckEdit
	Friend WithEvents ceFrame3SocieteComptesEnDevisesAPPLReleve As CheckEdit
	Friend WithEvents lblFrame3SocieteComptesEnDevisesNumFax As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesBanqueCodeBIC As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesBanque As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesDevise As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesIntituleDuCompte As LabelControl
	Friend WithEvents lblFrame3SocieteComptesEnDevisesIBAN As LabelControl
	''' <summary>
	''' A layout group arranges the items and nested groups it contains as one block.
	''' </summary>
	Friend WithEvents lcgFrame3SocieteComptesEnDevises As LayoutControlGroup
	Friend WithEvents esiFrame3SocieteComptesEnDevises1 As EmptySpaceItem
	Friend WithEvents lcgFrame3SocieteComptesEnDevisesApplications As LayoutControlGroup
	''' <summary>
	''' Each label and check edit declared here has exactly one layout item with the same name
	''' suffix, so adding or renaming a control also needs its matching item.
	''' </summary>
	Friend WithEvents lciFrame3SocieteComptesEnDevisesNomFichier As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesAPPLVirInt As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesAPPLReleve As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesAPPLMT101 As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt As LayoutControlItem
	Friend WithEvents lcgFrame3SocieteComptesEnDevisesDetailCompte As LayoutControlGroup
	Friend WithEvents lciFrame3SocieteComptesEnDevisesIntituleDuCompte As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesIBAN As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesDevise As LayoutControlItem
	Friend WithEvents lcgFrame3SocieteComptesEnDevisesDetailBanque As LayoutControlGroup
	Friend WithEvents lciFrame3SocieteComptesEnDevisesNumFax As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesBanqueCodeBIC As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesBanque As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesBanqueAD1 As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesBanqueAD2 As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesBanqueAD3 As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesBanqueCodePays As LayoutControlItem
	''' <summary>
	''' A splitter item lets the user drag to resize the items on either side of it.
	''' </summary>
	Friend WithEvents siFrame3SocieteComptesEnDevises1 As SplitterItem
	Friend WithEvents lblFrame3SocieteComptesEnDevisesTypeRemiseMT101 As LabelControl
	Friend WithEvents lciFrame3SocieteComptesEnDevisesTypeRemiseMT101 As LayoutControlItem
	Friend WithEvents pcFrame3SocieteComptesEnDevises As PanelControl
	''' <summary>
	''' These two check edits follow the same pattern, each with its own layout item declared just
	''' below.
	''' </summary>
	Friend WithEvents ceFrame3SocieteComptesEnDevisesAPPLSDD As CheckEdit
	Friend WithEvents ceFrame3SocieteComptesEnDevisesAPPLSCT As CheckEdit
	Friend WithEvents lciFrame3SocieteComptesEnDevisesAPPLSCT As LayoutControlItem
	Friend WithEvents lciFrame3SocieteComptesEnDevisesAPPLSDD As LayoutControlItem
	Friend WithEvents lblFrame3SocieteComptesEnDevisesICS As LabelControl
	Friend WithEvents lciFrame3SocieteComptesEnDevisesICS As LayoutControlItem

#End Region

End Module
