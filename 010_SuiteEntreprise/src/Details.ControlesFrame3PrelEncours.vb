' Declares the module-level controls for one screen area: a LayoutControl, its layout groups named
' for transfer detail and recipient detail, the LayoutControlItems and label controls they hold by
' name, plus empty space items, a splitter and a panel. Being fields of a Module, each exists once
' for the whole application, and Friend makes it reachable from any code in the same assembly.
' WithEvents lets methods bind to their events through Handles clauses.
Partial Module Details

    ''' <summary>
    ''' Like every field here, this stays Nothing until something assigns it, so reading a member
    ''' through it before setup throws NullReferenceException.
    ''' </summary>
    Friend WithEvents lciFrame3PrelEncoursGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3PrelEncoursGroupe As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Host container whose arrangement is built from the LayoutControlGroup, LayoutControlItem,
    ''' EmptySpaceItem and SplitterItem fields declared around it.
    ''' </summary>
    Friend WithEvents lcFrame3PrelEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3PrelEncoursReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursLibelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursExecution As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursCpVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PrelEncoursCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PrelEncours As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The numbers 1 to 4 on the empty space items come only from their names; they are declared
    ''' out of that order.
    ''' </summary>
    Friend WithEvents esiFrame3PrelEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items on either side of it at run
    ''' time.
    ''' </summary>
    Friend WithEvents siFrame3PrelEncours1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3PrelEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Group named for transfer detail; the layout item fields after it cover amount, equivalent,
    ''' execution, label text and reference.
    ''' </summary>
    Friend WithEvents lcgFrame3PrelEncoursDetailDuVirement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PrelEncoursMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursExecution As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursLibelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3PrelEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3PrelEncoursDetailDuDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PrelEncoursCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursRIB As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursAdresse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PrelEncoursTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3PrelEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Plain XtraEditors panel, a different control type from the XtraLayout items above.
    ''' </summary>
    Friend WithEvents pcFrame3PrelEncours As DevExpress.XtraEditors.PanelControl
End Module
