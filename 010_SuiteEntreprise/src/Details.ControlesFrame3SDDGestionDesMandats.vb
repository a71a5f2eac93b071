' Holds, as module-level fields, the DevExpress controls of a mandate-history detail area: labels,
' a layout control with its groups, items and empty spaces, a panel, and a grid with its view and
' columns. Each field is Friend WithEvents, so code anywhere in the assembly can reach it and
' attach handlers through Handles clauses, and each field stays Nothing until something assigns
' it.
Partial Module Details

#Region "Déclaration des composants (Onglet : Gestion Des Mandats)"

    '***** Frame : Gestion Des Mandats - Onglet : Gestion Des Mandats - Partie Détail - Historique des mandats *****

    Friend WithEvents lblFrame3SDDGestionDesMandatsEtatMandat2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches its Handles-bound handlers from the
    ''' previous control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lcFrame3SDDGestionDesMandats As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDDGestionDesMandatsDerniereUtilisation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDGestionDesMandatsEtatMandat1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDDGestionDesMandats As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDDGestionDesMandats1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDDGestionDesMandatsDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDGestionDesMandatsEtatMandat1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDGestionDesMandatsEtatMandat2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDGestionDesMandatsDerniereUtilisation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3SDDGestionDesMandatsDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcFrame3SDDGestionDesMandats As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridView displays the rows of the GridControl it is attached to.
    ''' </summary>
    Friend WithEvents gvFrame3SDDGestionDesMandats As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblFrame3SDDGestionDesMandatsHistoMandat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents esiFrame3SDDGestionDesMandats As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDDGestionDesMandats As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A GridColumn shows data only when its FieldName matches a field of the grid's data source.
    ''' </summary>
    Friend WithEvents colSDDGestionDesMandatsFrame3GrilleDateAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame3GrilleProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame3GrilleAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame3GrilleConversion As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module
