' Holds module-level references to a DevExpress grid control, its grid view, the view's columns
' and a few repository editors, all typed here but none created here. Because members of a module
' are shared, exactly one of each field exists for the whole program, and Friend makes it
' reachable anywhere in the assembly. Each field stays Nothing until code assigns it, so using a
' column or editor before then throws a NullReferenceException. WithEvents lets methods bind to
' these objects' events with Handles clauses.
Partial Module DataGrid1
    ''' <summary>
    ''' Reassigning a WithEvents field moves every Handles-bound handler from the old object to the
    ''' new one, and assigning Nothing detaches them all.
    ''' </summary>
    Friend WithEvents gcFrame2SMRGroupes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SMRGroupes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that any number of columns can share through their
    ''' ColumnEdit property, so changing its settings affects every column that uses it.
    ''' </summary>
    Friend WithEvents RIICBSMRGroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMRGroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_QXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDOD_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_DEST_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleDRE_QXBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These text-edit items are templates in the same way, and a column uses its default editor
    ''' unless one of them is set as its ColumnEdit.
    ''' </summary>
    Friend WithEvents RITESMRGroupesFrame2Grille_DRE_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITESMRGroupesFrame2Grille_DRE_REF_ID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITESMRGroupesFrame2Grille_DRE_RI As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Module
