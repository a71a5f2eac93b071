' Declares the module-level fields for one DevExpress grid: its control, its view, its columns and
' the repository editors that its cells can use. Because they belong to a module, each field is
' shared across the whole program, so only one such grid can be referenced at a time. None is
' assigned here, so every field stays Nothing until code creates the object and stores it, and
' anything reading these fields earlier must allow for Nothing. Being declared WithEvents, storing
' a new object moves any Handles-clause handlers from the old object to the new one.
Partial Module DataGrid1

#Region "DECLARATIONS"

#Region "LISTE VIREMENTS / VIREMENT GROUPES"

#Region "CONTROLS"

    ''' <summary>
    ''' Grid control that hosts views. Renaming this or any other WithEvents field means renaming it
    ''' in each Handles clause that names it.
    ''' </summary>
    Friend WithEvents gcFrame2VirEuroVirGroupes As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Grid view declared WithEvents, so its row and cell events can be handled through Handles
    ''' clauses on this field.
    ''' </summary>
    Friend WithEvents gvFrame2VirEuroVirGroupes As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A column shows data through its FieldName property, not through this variable name, so
    ''' renaming the variable does not change which data field it shows.
    ''' </summary>
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Image combo box editor template: once assigned to a column, it shows each cell value as the
    ''' image and text of the item whose value matches. A value with no matching item has no image
    ''' to show.
    ''' </summary>
    Friend WithEvents RIICBVirEuroVirGroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_IDNAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroVirGroupesFrame2GrilleVIR_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Text editor template for the amount. Any mask or display format set on it applies to every
    ''' column that uses it.
    ''' </summary>
    Friend WithEvents RITEVirEuroGroupesFrame2GrilleVIR_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Second text editor template, kept separate so its settings can differ from the amount
    ''' editor's.
    ''' </summary>
    Friend WithEvents RITEVirEuroGroupesFrame2GrilleVIR_REF_OPE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

#End Region

#End Region

#End Region
End Module
