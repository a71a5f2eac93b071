Partial Module DataGrid1

    Friend WithEvents gvFrame2VirIntHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirIntHistoriqueFrame2GrilleREV_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleREV_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleREV_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleNB_VIREMENTS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleREV_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleREV_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame2GrilleTYPE_VIREMENT As DevExpress.XtraGrid.Columns.GridColumn

End Module
