' Holds the fields for one DevExpress grid: a GridControl, its GridView, a set of grid columns,
' and repository editors for in-place cell editing. Because they are module members, the whole
' program shares a single set, and each field stays Nothing until something assigns it. WithEvents
' lets procedures in this module handle their events through Handles clauses, and assigning a new
' object to a field moves those handlers to it.
Partial Module DataGrid1


    ''' <summary>
    ''' In DevExpress, the GridControl only hosts views; row, cell and column events come from the
    ''' GridView below.
    ''' </summary>
    Friend WithEvents gcFrame2PrelPrelGroupes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PrelPrelGroupes As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A GridColumn shows data only while it is in a view's Columns collection and its FieldName
    ''' matches a field of the bound data source.
    ''' </summary>
    Friend WithEvents colPrelPrelGroupesFrame2GrillePREL_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This image combo box maps cell values to images through its Items; like any repository item,
    ''' it acts only once it is set as a column's ColumnEdit.
    ''' </summary>
    Friend WithEvents RIICBPrelPrelGroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPrelPrelGroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePREL_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_CB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_CG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_CLERIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_CP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_VILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelPrelGroupesFrame2GrillePRE_REF As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These are three separate text editors, so each column can get its own mask, format or length
    ''' limit without affecting the others.
    ''' </summary>
    Friend WithEvents RITEPrelPrelGroupesFrame2GrillePRE_LIBELLE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITEPrelPrelGroupesFrame2GrillePRE_REFERENCE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITEPrelPrelGroupesFrame2GrillePRE_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit


End Module
