' Declares, as fields of a partial module, the DevExpress controls and layout elements for one
' panel: a layout control with its groups, items, empty-space fillers and a splitter, plus labels,
' a memo editor and a panel control. A module's members are shared, so the whole application holds
' exactly one set of these references. Code that builds the panel again overwrites the previous
' references. Nothing is created or placed here, and each field stays Nothing until other code
' assigns it.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Wizard


Partial Module Details

#Region "Déclarations"

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the partial module attach to these objects.
    ''' Assigning a new instance moves those handlers to it automatically, and assigning Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents lciFrame3SDDEncoursDetailDestCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Label controls display text but take no input, so these fields are read or set only through
    ''' their Text and appearance properties.
    ''' </summary>
    Friend WithEvents lblFrame3SDDEncoursDetailDestCodePaysBDF As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Layout items, groups, empty-space items and splitter items arrange controls only when they
    ''' are placed inside a LayoutControl such as this one.
    ''' </summary>
    Friend WithEvents lcFrame3SDDEncoursDetailDest As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The only editor among these fields that accepts multi-line text entry; unlike the labels it
    ''' can take input unless its properties make it read-only.
    ''' </summary>
    Friend WithEvents meFrame3SDDEncoursDetailEuroprelMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3SDDEncoursDetailEuroprelGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailEuroprelReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailEuroprelExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailEuroprelEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailEuroprelMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestIbanBban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestAdresseDest2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestAdresseDest1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestNomDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDEncoursDetailDestCodeDest As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A layout group boxes related items together and can show a caption, and the items inside it
    ''' move and resize with the group.
    ''' </summary>
    Friend WithEvents lcgFrame3SDDEncoursDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty-space items hold no control; they only take up spare room, so neighbouring items keep
    ''' their positions when the layout is resized.
    ''' </summary>
    Friend WithEvents esiFrame3SDDEncoursDetailDest4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A splitter item lets the user drag the boundary between the layout items on either side of
    ''' it at run time.
    ''' </summary>
    Friend WithEvents siFrame3SDDEncours1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SDDEncoursDetailDest5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDDEncoursDetailDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDEncoursDetailDestCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestNomDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEncoursDetailDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestAdresseDest1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestAdresseDest2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestIbanBban As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDEncoursDetailDest6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDDEncoursDetailDestDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDEncoursDetailDestNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailDestCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SDDEncoursDetailEuroprelDetailEuroprel As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDEncoursDetailEuroprelGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailEuroprelReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailEuroprelExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailEuroprelEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailEuroprelMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDEncoursDetailEuroprelMotif As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A panel control can host other controls as children, for example a layout control filling
    ''' its area.
    ''' </summary>
    Friend WithEvents pcFrame3SDDEncours As DevExpress.XtraEditors.PanelControl

#End Region

End Module
