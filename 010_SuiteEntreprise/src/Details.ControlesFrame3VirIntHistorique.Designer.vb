Partial Module Details
#Region "Déclaration Virement Interne Historique"
    Friend WithEvents colVirIntHistoriqueFrame3GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame3GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame3GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame3GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame3GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFrame3VirIntHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3VirIntHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirIntHistoriqueNombreVirements As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirIntHistorique As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirIntHistoriqueNombreVirements As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3VirIntHistorique As DevExpress.XtraEditors.PanelControl
#End Region


End Module
