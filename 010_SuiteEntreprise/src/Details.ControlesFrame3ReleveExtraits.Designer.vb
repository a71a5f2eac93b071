Partial Module Details
    Friend WithEvents pcFrame3ReleveExtraitsHaut As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrame3ReleveExtraitsDateAncienSolde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ReleveExtraitsMontantAncienSolde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pcFrame3ReleveExtraitsBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrame3ReleveExtraitsMontantNouveauSolde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ReleveExtraitsDateNouveauSolde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFrame3ReleveExtraits As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3ReleveExtraits As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_DATEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleLIBREF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_NUMPIECE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_DATEVAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_COMMENTAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame3GrilleECR_NUM_04 As DevExpress.XtraGrid.Columns.GridColumn
End Module
