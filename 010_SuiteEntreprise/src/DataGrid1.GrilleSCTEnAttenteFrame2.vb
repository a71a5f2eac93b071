' Holds, as module-level Friend fields, the objects behind one DevExpress grid: the GridControl, a
' GridView, a series of GridColumn fields and one RepositoryItemImageComboBox editor. Nothing here
' creates or configures them, so each field stays Nothing until code assigns it, and using a
' member through it before then raises a NullReferenceException. Because a module is shared across
' the program, there is exactly one copy of this grid's state.
Partial Module DataGrid1

    ''' <summary>
    ''' Being WithEvents, assigning a new object to this field detaches any Handles-clause handlers
    ''' from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2SCTEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SCTEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each GridColumn field only refers to a column object; declaring it adds nothing to any
    ''' view's Columns collection.
    ''' </summary>
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Declared apart from the columns, this editor affects a column only once that column's
    ''' ColumnEdit is set to it.
    ''' </summary>
    Friend WithEvents RIICBSCTEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSCTEnAttenteFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_BENEF_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_ULTCDT_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_ULTCDT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_ULTCDT_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_ULTCDT_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEnAttenteFrame2GrilleCT_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn

End Module
