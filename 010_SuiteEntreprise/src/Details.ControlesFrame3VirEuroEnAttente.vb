' Declares, as fields of the partial module Details, the controls of one DevExpress tab control
' with two pages. Each page holds a layout control that arranges read-only labels through layout
' control items, nested groups, empty space items and, on one page, a splitter; a memo editor is
' declared as well. Nothing here creates, arranges or fills these controls, so every field is
' Nothing until assigned, and reading a member from it before then throws a
' NullReferenceException. Module members are shared, so only one set of these controls exists per
' process, and Friend lets any code in the same assembly reach them unqualified. Option Strict Off
' lets this file use late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports ComponentFactory.Krypton.Navigator

Partial Module Details

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches any Handles-bound handlers from the
    ''' old instance and attaches them to the new one, and assigning Nothing only detaches them, so
    ''' replacing the tab control keeps its event wiring.
    ''' </summary>
    Friend WithEvents xtcFrame3VirEuroEnattente As XtraTabControl
    ''' <summary>
    ''' A tab page shows only once it is added to the TabPages collection of the tab control, which
    ''' this declaration does not do.
    ''' </summary>
    Friend WithEvents xtpFrame3VirEuroEnattenteDetailVirement As XtraTabPage
    Friend WithEvents xtpFrame3VirEuroEnattenteDetailBenef As XtraTabPage
    ''' <summary>
    ''' A LayoutControl positions its child controls through a tree of layout items under a root
    ''' LayoutControlGroup. The label fields are the displayed content, and the layout control item
    ''' fields are the wrappers that size and caption such controls.
    ''' </summary>
    Friend WithEvents lcFrame3VirEuroEnAttenteDetailBenef As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' A LabelControl is display-only, so the user cannot edit these values, and showing a
    ''' different value means setting its Text.
    ''' </summary>
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A root group holds the other items and groups of its layout control, but these declarations
    ''' do not fix which item sits in which group.
    ''' </summary>
    Friend WithEvents lcgFrame3VirEuroEnAttenteDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem reserves blank space so that neighbouring items keep their positions when
    ''' the layout control is resized.
    ''' </summary>
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the items on either side at run time; it is the
    ''' only splitter declared in this file.
    ''' </summary>
    Friend WithEvents siFrame3VirEuroEnAttente1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirEuroEnAttenteDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A layout control item can show a caption of its own beside the hosted control, and that
    ''' caption is separate from the label's Text.
    ''' </summary>
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3VirEuroEnAttenteDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The second layout control uses the same kinds of labels, items, groups and empty space items
    ''' as the first, but no splitter is declared for it.
    ''' </summary>
    Friend WithEvents lcFrame3VirEuroEnAttenteDetailVirement As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementModeReglement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementFrais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementCodeEco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroEnAttenteDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The root group here plays the same part for the second layout control as the root group of
    ''' the first.
    ''' </summary>
    Friend WithEvents lcgFrame3VirEuroEnAttenteDetailVirement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailVirement4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirEuroEnAttenteDetailVirementDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailVirement3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementModeReglement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementFrais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementCodeEco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailVirement2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroEnAttenteDetailVirement1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementMontant As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The memo editor is the only field that is not a label or layout element, and no layout
    ''' control item is declared for it. Unlike the labels, it accepts multi-line text entry unless
    ''' it is set read-only.
    ''' </summary>
    Friend WithEvents meFrame3VirEuroEnAttenteDetailVirementMotif As DevExpress.XtraEditors.MemoEdit

End Module
