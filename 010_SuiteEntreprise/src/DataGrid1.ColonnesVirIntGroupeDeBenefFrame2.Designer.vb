Partial Module DataGrid1
    Friend WithEvents gcFrame2VirIntGroupeDeBenef As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirIntGroupeDeBenef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntGroupeDeBenefFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
End Module
