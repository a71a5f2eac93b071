Partial Module Details
#Region "Frame3"
    Friend WithEvents lcFrame3PortEncoursCB As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3PortEncoursCBEffetTombesLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PortEncoursCBNombreEffet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortEncoursCB As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortEncoursCBNombreEffet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursCBEffetTombesLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcFrame3PortEncoursCB As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3PortEncoursCB As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPortEncoursCBFrame3GrilleCLI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCBFrame3GrilleEFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCBFrame3GrilleEFF_REFTIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCBFrame3GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCBFrame3GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCBFrame3GrilleEFF_ACCEPT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCBFrame3GrilleCLI_TENDANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortEncoursCBFrame3GrilleEFF_ACCEPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcFrame3PortEncoursCB As DevExpress.XtraEditors.PanelControl
#End Region

End Module
