' Holds module-wide, event-capable references to the DevExpress controls of one statement-entries
' detail frame: a layout control, its label controls, the groups and items that place those
' labels, one empty spacer and a panel. Only declarations appear here, so every field stays
' Nothing until something assigns a control to it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar

Partial Module Details

#Region "Objets"

#Region "Pcs : Réglements"

#Region "Frame3ReleveEcritures"
    ''' <summary>
    ''' Module members are implicitly Shared, so one set of these controls exists for the whole
    ''' program and no instance is needed to reach it.
    ''' </summary>
    Friend WithEvents lcFrame3ReleveEcritures         As LayoutControl
    ''' <summary>
    ''' With WithEvents, reassigning a field detaches its Handles-clause handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblFrame3ReleveEcrituresDiversMotifRejet As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDiversExoneration As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailLibelle As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailReference As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailCodeInterbancaire As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailNumPiece As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailDateValeur As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailMontant As LabelControl
    Friend WithEvents lblFrame3ReleveEcrituresDetailDateOperation As LabelControl
    ''' <summary>
    ''' The fully qualified type names denote the same types as the imported short names.
    ''' </summary>
    Friend WithEvents lcgFrame3ReleveEcritures As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgFrame3ReleveEcrituresDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3ReleveEcrituresDetailLibelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDetailNumPiece As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDetailDateValeur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDetailDateOperation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDetailMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDetailCodeInterbancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDetailReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3ReleveEcrituresDivers As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3ReleveEcrituresDiversExoneration As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveEcrituresDiversMotifRejet As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem takes up unused layout space without holding a control.
    ''' </summary>
    Friend WithEvents esiFrame3ReleveEcritures1       As EmptySpaceItem
    Friend WithEvents pcFrame3ReleveEcritures         As PanelControl
#End Region

#End Region


#End Region


End Module
