Partial Module DataGrid1

#Region "Déclarations des variables MembresPages particulières - Grille frame SMR En Attente"
#Region "Déclarations des variables MembresComposantes de la Grille"
    Friend WithEvents gcFrame2SMREnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SMREnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleID_PIECE_JOINTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSMREnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMREnAttenteFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_QXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_ULTCDT_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_ULTCDT_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_ULTCDT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_ULTCDT_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_ULTCDT_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMREnAttenteFrame2GrillePIECE_JOINTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2SMREnAttentePIECE_JOINTE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMREnAttenteFrame2GrilleDRE_EXPIRATION As DevExpress.XtraGrid.Columns.GridColumn
#End Region
#End Region

End Module
