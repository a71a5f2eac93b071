Partial Module DataGrid1
    Friend WithEvents gcFrame2VirEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBVirEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_CB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_CG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEnAttenteFrame2GrilleVIR_CLERIB As DevExpress.XtraGrid.Columns.GridColumn
End Module
