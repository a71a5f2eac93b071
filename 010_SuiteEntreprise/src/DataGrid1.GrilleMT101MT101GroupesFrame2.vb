' Declares, as shared module-level fields, one DevExpress grid control, its grid view, one column
' object for each field of a transfer row, and three in-place editors. Because a module's fields
' are shared, one set of these objects exists for the whole program. Each field stays Nothing
' until some code creates and assigns it, so any use before then raises a NullReferenceException.
' WithEvents lets procedures with Handles clauses bind to the events of whichever instance is
' assigned, and reassigning a field moves those handlers to the new instance.
Partial Module DataGrid1


    ''' <summary>
    ''' The control that hosts the view and holds the data source; the view below renders rows only
    ''' once it is set as this control's main view or a level view.
    ''' </summary>
    Friend WithEvents gcFrame2MT101MT101Groupes As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Grid view that owns the columns declared below; row, cell and column events are raised
    ''' through it rather than through the control.
    ''' </summary>
    Friend WithEvents gvFrame2MT101MT101Groupes As DevExpress.XtraGrid.Views.Grid.GridView


    ' Définition des colonnes 
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Image combo editor: a cell shows the image whose item value matches the cell value, and the
    ''' editor has effect only once set as a column's ColumnEdit or added to the control's
    ''' repository.
    ''' </summary>
    Friend WithEvents RIICBMT101MT101GroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' A column shows data only after it is added to the view's Columns with a FieldName matching
    ''' the data source; declaration order here does not set display order, which comes from
    ''' VisibleIndex.
    ''' </summary>
    Friend WithEvents colMT101MT101GroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_IDNAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101MT101GroupesFrame2GrilleVIR_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Text editor for amount cells; any mask or display format it carries applies only to columns
    ''' that reference it through ColumnEdit.
    ''' </summary>
    Friend WithEvents RITEMT101MT101GroupesFrame2Grille_VIR_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' A distinct instance from the amount editor, so changing its properties leaves the amount
    ''' cells untouched.
    ''' </summary>
    Friend WithEvents RITEMT101MT101GroupesFrame2Grille_VIR_REF_OPE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Module
