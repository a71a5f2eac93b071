' Declares, as module-level fields, one DevExpress grid: its control, its grid view, an image
' combo box editor and its columns. A module's members are shared, so the whole program has one
' set of these, and any code in the assembly can reach them because they are Friend. WithEvents
' lets Handles clauses in this module bind to their events. Assigning a new object to a field
' moves those handlers to it. Until something assigns them, every field is Nothing.
Partial Module DataGrid1

    Friend WithEvents gcFrame2SMRGeneAuto As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridControl shows data through a view such as this one; it is the view that holds the
    ''' columns and raises the row and cell events.
    ''' </summary>
    Friend WithEvents gvFrame2SMRGeneAuto As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A column shows data only after it is added to the view's Columns collection and given a
    ''' FieldName that matches a field of the data source.
    ''' </summary>
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor definition that a column uses by way of its ColumnEdit
    ''' property. Declaring it here does not attach it to any column.
    ''' </summary>
    Friend WithEvents RIICBSMRGeneAutoFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMRGeneAutoFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_QXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDOD_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_DEST_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleDRE_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGeneAutoFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn

End Module
