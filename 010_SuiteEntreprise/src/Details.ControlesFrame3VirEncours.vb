' Declares, as module-level fields, the DevExpress layout pieces of one screen area: a panel
' control, a layout control with its root group, two nested groups of labelled items, empty-space
' items and a splitter. Because a module has a single instance, these fields hold one shared set
' of controls for the whole application, and each stays Nothing until assigned, so reading one
' earlier raises a NullReferenceException.
Partial Module Details
    Friend WithEvents lciFrame3VirEncoursLibelle As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' WithEvents lets any part of this partial module attach handlers to this control with Handles
    ''' clauses, and reassigning the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents lcFrame3VirEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgFrame3VirEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A splitter item lets the user drag to resize the layout items on either side of it at
    ''' runtime.
    ''' </summary>
    Friend WithEvents siFrame3VirEncours1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3VirEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirEncoursDetailDuVirement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEncoursMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursExecution As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3VirEncoursDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEncoursCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursRIB As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursAdresse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEncoursTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEncoursGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcFrame3VirEncours As DevExpress.XtraEditors.PanelControl
End Module
