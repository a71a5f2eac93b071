Partial Module DataGrid1

    Friend WithEvents gvFrame2SMRGroupeDeDest As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleIDLIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDOD_QXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDEST_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDOD_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleDEST_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRGroupeDeDestFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
End Module
