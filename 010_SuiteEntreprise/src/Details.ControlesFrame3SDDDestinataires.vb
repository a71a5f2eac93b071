' Declares, as module-level fields, the DevExpress controls that make up one panel of the Details
' module: a layout control holding a card-style grid of accounts beside a group of labels for the
' selected recipient. Because the module is Partial, these fields join the rest of Details as one
' module. Declaring them WithEvents lets any Handles clause in the module bind to them, and
' assigning a new instance to a field moves those bindings to it. Each field is Nothing until an
' instance is assigned, so the controls must be created before any member is used.
Partial Module Details

    Friend WithEvents lblFrame3SDDDestinatairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3SDDDestinataires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDDDestinatairesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDDestinatairesEMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDDestinatairesComplement As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The grid and the LayoutView below show rows as cards rather than as table lines.
    ''' </summary>
    Friend WithEvents gcFrame3SDDDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents lvFrame3SDDDestinataires As DevExpress.XtraGrid.Views.Layout.LayoutView
    ''' <summary>
    ''' A memo repository item is a multi-line text editor that a column can use, so long text wraps
    ''' over several lines inside a card instead of being cut off.
    ''' </summary>
    Friend WithEvents RIIMESDDDestinatairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblFrame3SDDDestinatairesCodeDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDDestinatairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDDDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items fill unused room in the layout so the other items keep their sizes when
    ''' the panel is resized.
    ''' </summary>
    Friend WithEvents esiFrame3SDDDestinataires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDDestinatairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A splitter item lets the user drag the boundary between neighbouring layout items at run
    ''' time.
    ''' </summary>
    Friend WithEvents siFrame3SDDDestinataires1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents lcgFrame3SDDDestinatairesDetailDuDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDDestinatairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDDestinatairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDDestinatairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDDestinatairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDDestinatairesCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDDestinatairesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDDDestinataires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3SDDDestinataires1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' In a LayoutView a column appears on the card through a LayoutViewField, which is why each
    ''' column below is paired with a field.
    ''' </summary>
    Friend WithEvents colSDDDestinatairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDDDestinatairesDOD_AGENCE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDDDestinatairesFrame3DetailIBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDDDestinatairesIBAN As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDDDestinatairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDDDestinatairesREPERE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDDDestinatairesFrame3DetailBanque As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDDDestinatairesBQE_NOM As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDDDestinatairesFrame3DetailCodePays As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDDDestinatairesBQE_CODEPAYS As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDDDestinatairesFrame3DetailBIC As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDDDestinatairesBQE_BIC As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvcFrame3SDDDestinataires As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgFrame3SDDDestinatairesGROUPES As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3SDDDestinataires As DevExpress.XtraEditors.PanelControl

End Module
