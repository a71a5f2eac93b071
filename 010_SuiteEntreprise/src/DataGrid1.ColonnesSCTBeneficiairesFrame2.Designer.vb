Partial Module DataGrid1
    Friend WithEvents gvFrame2SCTBeneficiaires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSCTBeneficiairesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSCTBeneficiairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSCTBeneficiairesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleBENEF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBeneficiairesFrame2GrilleNOM_GROUPE As DevExpress.XtraGrid.Columns.GridColumn
End Module
