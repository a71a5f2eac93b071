' Declares, as module-level fields of the Details module, the DevExpress controls of a detail
' panel: a layout control whose groups hold display-only labels for a destination, its bank and an
' Eurovir record, plus a memo editor and a panel. No code here creates, places or fills these
' controls. The file only gives them names that the module's other partial declarations can reach.
' Because a module's members are shared, each field holds one control instance for the whole
' process.
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports Microsoft.Win32.TaskScheduler
Imports System.Net.Mail
Imports DevExpress.xtrareports.UserDesigner
Imports DevExpress.XtraEditors
Imports VB = Microsoft.VisualBasic
Imports Proxyv2
Imports System.Reflection
Imports Microsoft.Office.Interop

Partial Module Details

    ''' <summary>
    ''' Host for the layout items and groups declared below. DevExpress layout items position
    ''' controls only inside a LayoutControl, so each item must belong to this control's item tree
    ''' to be shown.
    ''' </summary>
    Friend WithEvents lcFrame3SMREncoursDetailDest As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' LabelControl fields show text but take no input. WithEvents lets methods with Handles
    ''' clauses attach to their events, and assigning a new instance to a field moves those handlers
    ''' to that instance.
    ''' </summary>
    Friend WithEvents lblFrame3SMREncoursDetailEurovirGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailEurovirReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailEurovirExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailEurovirEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailEurovirMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestIbanBban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestAdresseDest2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestAdresseDest1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestNomDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMREncoursDetailDestCodeDest As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Layout group holding the destination detail layout. The nested groups declared further down
    ''' split the labels into destination, bank and Eurovir sections.
    ''' </summary>
    Friend WithEvents lcgFrame3SMREncoursDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SMREncoursDetailDest4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The splitter item lets the user drag to resize the layout items on either side of it. The
    ''' numbered empty space items only pad the layout and hold no control.
    ''' </summary>
    Friend WithEvents siFrame3SMREncours1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SMREncoursDetailDest5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SMREncoursDetailDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMREncoursDetailDestCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestNomDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SMREncoursDetailDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SMREncoursDetailDestAdresseDest1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestAdresseDest2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestIbanBban As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SMREncoursDetailDest6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SMREncoursDetailDestDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMREncoursDetailDestNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailDestCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SMREncoursDetailEurovirDetailEurovir As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMREncoursDetailEurovirGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailEurovirReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailEurovirExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailEurovirEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMREncoursDetailEurovirMontant As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The memo edit is the only text-entry control among these fields and accepts multiline text.
    ''' Every other content field is a label, and the memo's own layout item is declared on the next
    ''' line.
    ''' </summary>
    Friend WithEvents meFrame3SMREncoursDetailEurovirMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciFrame3SMREncoursDetailEurovirMotif As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Panel container that can hold child controls, such as the layout control above.
    ''' </summary>
    Friend WithEvents pcFrame3SMREncours As DevExpress.XtraEditors.PanelControl
End Module
