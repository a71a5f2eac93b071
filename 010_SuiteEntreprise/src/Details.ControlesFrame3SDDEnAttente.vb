' Declares module-level references to the DevExpress controls for one tab control with two pages:
' the first page shows an amount, an equivalent, a planned execution, a reference, a country code,
' an economic code and a multi-line reason, and the second shows destination and bank details such
' as account, IBAN, addresses, email, bank name and BIC. On each page, the display controls sit in
' layout items, which are grouped in layout groups and spaced by empty space items. Because these
' fields sit in a Module, there is one shared copy of each for the whole program, and each is
' Nothing until it is assigned.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI

Partial Module Details

#Region "SDD En attente"

    ''' <summary>
    ''' Tab control that hosts the two pages declared below; as a WithEvents field, assigning a new
    ''' control here moves any Handles-clause handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents xtcFrame3SDDEnAttente As DevExpress.XtraTab.XtraTabControl
    ''' <summary>
    ''' First page, whose layout control, labels, layout items, groups and numbered spacers all
    ''' share the EuroPrel infix.
    ''' </summary>
    Friend WithEvents xtpFrame3SDDEnAttenteDetailEuroPrel As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3SDDEnAttenteDetailEuroPrel As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Only editor on either page, so it can show multi-line reason text that a single label would
    ''' not.
    ''' </summary>
    Friend WithEvents meFrame3SDDEnAttenteDetailEuroPrelMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3SDDEnAttenteDetailEuroPrelCodeEco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailEuroPrelCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailEuroPrelReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailEuroPrelEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailEuroPrelMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' There are two groups on this page; their spellings differ in case, EuroPrel and Europrel,
    ''' which Visual Basic ignores but text searches may not.
    ''' </summary>
    Friend WithEvents lcgFrame3SDDEnAttenteDetailEuroPrel As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Numbered spacers 1 to 4 differ only by suffix; the number is part of the name and does not
    ''' fix an order.
    ''' </summary>
    Friend WithEvents esiFrame3SDDEnAttenteDetailEuroPrel4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDDEnAttenteDetailEuroprelDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDDEnAttenteDetailEuroPrel3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelCodeEco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEnAttenteDetailEuroPrel2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEnAttenteDetailEuroPrel1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailEuroPrelMotif As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Second page, built the same way as the first, with labels wrapped in layout items inside
    ''' groups.
    ''' </summary>
    Friend WithEvents xtpFrame3SDDEnAttenteDetailDest As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3SDDEnAttenteDetailDest As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestAdresseDest2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestAdresseDest1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestCompteBancaire As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The suffix NomdEST does not match the NomBenef item below, so look for both spellings when
    ''' renaming.
    ''' </summary>
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestNomdEST As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEnAttenteDetailDestCodeDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDDEnAttenteDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDDEnAttenteDetailDest4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' This is the only splitter in the file, and its name carries no page infix; a splitter item
    ''' lets the user drag to resize the items next to it at runtime.
    ''' </summary>
    Friend WithEvents siFrame3SDDEnAttente1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SDDEnAttenteDetailDest5 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Bank details, namely bank name, BIC and country code, have their own group, apart from the
    ''' destination group that follows.
    ''' </summary>
    Friend WithEvents lcgFrame3SDDEnAttenteDetailDestDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SDDEnAttenteDetailDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEnAttenteDetailDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEnAttenteDetailDest2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The address items use the Benef spelling while their labels use Dest, so their names do not
    ''' line up one-to-one.
    ''' </summary>
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEnAttenteDetailDest3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestReference As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This is a second country-code item on this page, distinct from the bank country code
    ''' declared earlier.
    ''' </summary>
    Friend WithEvents lciFrame3SDDEnAttenteDetailDestCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This panel's name ties it to neither tab page.
    ''' </summary>
    Friend WithEvents pcFrame3SDDEnAttente As DevExpress.XtraEditors.PanelControl


#End Region

End Module
