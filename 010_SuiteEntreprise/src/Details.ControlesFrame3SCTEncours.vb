' Declares, as shared module fields, the DevExpress controls of a detail frame: a layout control
' with its groups, items, empty spaces and a splitter, the labels for the Benef, banque and
' Eurovir values, a memo editor and a panel. No code here creates, arranges or fills these
' controls, so they stay Nothing until other code in the module assigns them. Because a Module's
' members are shared, there is one copy of each control for the whole application, reachable from
' anywhere in the assembly through Friend.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Module Details

    ''' <summary>
    ''' WithEvents lets any procedure with a Handles clause on this field receive its events.
    ''' Assigning a new instance moves those handlers to it, and while the field is Nothing no
    ''' handler runs.
    ''' </summary>
    Friend WithEvents lcFrame3SCTEncoursDetailBenef As LayoutControl
    ''' <summary>
    ''' These label controls only show values and cannot be edited. Each one is paired with the lci
    ''' field of the same suffix declared below.
    ''' </summary>
    Friend WithEvents lblFrame3SCTEncoursDetailEurovirGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailEurovirReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailEurovirExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailEurovirEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailEurovirMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefIbanBban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEncoursDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' In DevExpress layout, each LayoutControlItem holds one control, an EmptySpaceItem fills
    ''' spare room, and a group arranges its child items together.
    ''' </summary>
    Friend WithEvents lcgFrame3SCTEncoursDetailBenef As LayoutControlGroup
    Friend WithEvents esiFrame3SCTEncoursDetailBenef4 As EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items on either side of it.
    ''' </summary>
    Friend WithEvents siFrame3SCTEncours1 As SplitterItem
    Friend WithEvents esiFrame3SCTEncoursDetailBenef5 As EmptySpaceItem
    Friend WithEvents lcgFrame3SCTEncoursDetailBenefDetailBenef As LayoutControlGroup
    Friend WithEvents lciFrame3SCTEncoursDetailBenefCodeBenef As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefNomBenef As LayoutControlItem
    Friend WithEvents esiFrame3SCTEncoursDetailBenef1 As EmptySpaceItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefAdresseBenef1 As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefAdresseBenef2 As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefCodePaysBDF As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefCompteBancaire As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefIbanBban As LayoutControlItem
    Friend WithEvents esiFrame3SCTEncoursDetailBenef6 As EmptySpaceItem
    Friend WithEvents lcgFrame3SCTEncoursDetailBenefDetailBanque As LayoutControlGroup
    Friend WithEvents lciFrame3SCTEncoursDetailBenefNomBanque As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefBIC As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailBenefCodePays As LayoutControlItem
    Friend WithEvents lcgFrame3SCTEncoursDetailEurovirDetailEurovir As LayoutControlGroup
    Friend WithEvents lciFrame3SCTEncoursDetailEurovirGroupe As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailEurovirReference As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailEurovirExecutionPrev As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailEurovirEquivalent As LayoutControlItem
    Friend WithEvents lciFrame3SCTEncoursDetailEurovirMontant As LayoutControlItem
    ''' <summary>
    ''' This is the only multi-line text editor among these fields; every other value control is a
    ''' label.
    ''' </summary>
    Friend WithEvents meFrame3SCTEncoursDetailEurovirMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciFrame3SCTEncoursDetailEurovirMotif As LayoutControlItem
    Friend WithEvents pcFrame3SCTEncours As PanelControl
End Module
