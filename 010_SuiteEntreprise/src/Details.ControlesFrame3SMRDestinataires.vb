' Declares module-level fields for DevExpress layout, label, grid and panel controls, which
' together form one screen area. Module members are shared, so the whole application has a single
' instance of each control, and each field stays Nothing until it is assigned. Each field is
' declared WithEvents, so any Handles clause naming it follows whatever control the field
' currently refers to, and reassigning the field moves those handlers to the new control.
Partial Module Details
    Friend WithEvents lcgFrame3SMRDesticiairesDetailDuDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMRDesticiairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3SMRDestinatairesEMail As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Layout control that positions its child controls through the LayoutControlItem and
    ''' LayoutControlGroup fields declared around it.
    ''' </summary>
    Friend WithEvents lcFrame3SMRDestinataires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SMRDestinatairesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRDestinatairesComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFrame3SMRDestinataires As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' LayoutView displays each grid row as a card rather than as a table line, so the row's
    ''' columns are placed by layout fields instead of by column order.
    ''' </summary>
    Friend WithEvents lvFrame3SMRDesticiaires As DevExpress.XtraGrid.Views.Layout.LayoutView
    ''' <summary>
    ''' Repository item for multi-line memo text, which a grid column can use as its in-place
    ''' editor.
    ''' </summary>
    Friend WithEvents RIIMESMRDesticiairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblFrame3SMRDestinatairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRDestinatairesCodeDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRDestinatairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SMRDesticiaires As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items only pad the layout and hold no control.
    ''' </summary>
    Friend WithEvents esiFrame3SMRDesticiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SMRDesticiairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Splitter item lets the user resize the layout items on either side of it at run time.
    ''' </summary>
    Friend WithEvents siFrame3SMRDesticiaires1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SMRDesticiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SMRDestinatairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRDestinatairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRDesticiairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRDesticiairesCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRDesticiairesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SMRDesticiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Columns and layout fields are declared in adjacent pairs; each LayoutViewField sets where a
    ''' column appears on the card.
    ''' </summary>
    Friend WithEvents colSMRDesticiairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSMRDesticiairesFrame3DOD_AGENCE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSMRDesticiairesFrame3DetailQXBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSMRDesticiairesFrame3QXBAN As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSMRDesticiairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSMRDesticiairesFrame3REPERE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSMRDesticiairesFrame3DetailIBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSMRDesticiairesFrame3BQE_NOM As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSMRDesticiairesFrame3DetailCodePays As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSMRDesticiairesFrame3BQE_CODEPAYS As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSMRDesticiairesFrame3DetailBIC As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSMRDesticiairesFrame3BQE_BIC As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    ''' <summary>
    ''' LayoutViewCard is the shared template that every card in the LayoutView follows.
    ''' </summary>
    Friend WithEvents lcvSMRDesticiairesFrame3 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgSMRDesticiairesFrame3GROUPES As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3SMRDesticiaires As DevExpress.XtraEditors.PanelControl
End Module
