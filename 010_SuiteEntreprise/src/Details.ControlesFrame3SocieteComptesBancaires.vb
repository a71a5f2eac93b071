' Declares the DevExpress controls for a frame about company bank accounts, as module-level
' fields: a LayoutControl host, LabelControl fields for account and bank details, CheckEdit boxes
' for a set of application flags, and the layout groups, items, spacers and splitter that arrange
' them. Because Details is a Module, every field is Shared, so one set of these controls exists
' for the whole program, and each field stays Nothing until something assigns it. The WithEvents
' modifier lets Handles clauses in the partial module attach to these controls, and reassigning a
' field moves those handlers to the new instance. The file holds declarations only, with no logic.
Imports System.Reflection
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Utils
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Win


Partial Module Details


#Region "Frame 3-3 Comptes bancaires societes"

    ''' <summary>
    ''' Layout host for every control below; the lcg, lci, esi and si fields are layout elements
    ''' that arrange controls inside it rather than controls of their own.
    ''' </summary>
    Friend WithEvents lcFrame3SocieteComptesBancaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SocieteComptesBancairesNomFichier As DevExpress.XtraEditors.LabelControl


    ''' <summary>
    ''' CheckEdit boxes, one per application flag; each has a LayoutControlItem further down whose
    ''' name ends in the same suffix, so keep both names in step when renaming either.
    ''' </summary>
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLMT101 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLVirInt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLEuroVir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLVirEuro As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLReleve As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLPrelevement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLPortefeuille As DevExpress.XtraEditors.CheckEdit


    ''' <summary>
    ''' LabelControl only displays text and takes no input, so these fields present bank and account
    ''' values rather than collect them.
    ''' </summary>
    Friend WithEvents lblFrame3SocieteComptesBancairesNumFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteComptesBancairesSiegeSocial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteComptesBancairesBanque As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A CheckEdit declared among the labels; its layout item is declared with the other
    ''' application items.
    ''' </summary>
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLVirement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblFrame3SocieteComptesBancairesDevise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteComptesBancairesBanqueAgence As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteComptesBancairesIntituleDuCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteComptesBancairesRIBIBAN As DevExpress.XtraEditors.LabelControl


    ''' <summary>
    ''' Root layout group of the frame; the applications, account-detail and bank-detail groups are
    ''' separate fields, so code can hide or retitle one group without touching the others.
    ''' </summary>
    Friend WithEvents lcgFrame3SocieteComptesBancaires As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' EmptySpaceItem fields only reserve space in the layout and host no control.
    ''' </summary>
    Friend WithEvents esiFrame3SocieteComptesBancaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3SocieteComptesBancaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SocieteComptesBancairesApplications As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SocieteComptesBancairesNomFichier As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLVirInt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLVirEuro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLEuroVir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLMT101 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLReleve As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLPortefeuille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLVirement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLPrelevement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SocieteComptesBancairesDetailCompte As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SocieteComptesBancairesIntituleDuCompte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesRIBIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesBanqueAgence As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesDevise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SocieteComptesBancairesDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SocieteComptesBancairesNumFax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesSiegeSocial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteComptesBancairesBanque As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' SplitterItem lets the user drag to resize the layout items on either side of it at run time.
    ''' </summary>
    Friend WithEvents siFrame3SocieteComptesBancaires1 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' This CheckEdit and its layout item, like the ActeDeSession pair below, are declared apart
    ''' from the other application boxes but follow the same control-plus-item pairing.
    ''' </summary>
    Friend WithEvents ceFrame3SocieteComptesBancairesAPPLEuroPrel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciFrame3SocieteComptesBancairesAPPLEuroPrel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceFrame3SocieteComptesBancairesActeDeSession As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciFrame3SocieteComptesBancairesActeDeSession As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' PanelControl is a bordered container that can group other controls inside the layout.
    ''' </summary>
    Friend WithEvents pcFrame3SocieteComptesBancaires As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Label for the ICS value with its layout item; like the other labels it is display-only.
    ''' </summary>
    Friend WithEvents lblFrame3SocieteComptesBancairesICS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3SocieteComptesBancairesICS As DevExpress.XtraLayout.LayoutControlItem

#End Region



End Module
