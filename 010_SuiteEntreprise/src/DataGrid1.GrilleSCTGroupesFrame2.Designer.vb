Partial Module DataGrid1
    Friend WithEvents gcFrame2SCTGroupes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SCTGroupes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSCTGroupesFrame2GrilleCT_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSCTGroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSCTGroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_BENEF_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_BENEF_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleCT_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTGroupesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RITESCTGroupesFrame2Grille_CT_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITESCTGroupesFrame2Grille_CT_REF_ID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITESCTGroupesFrame2Grille_CT_RI As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Module
