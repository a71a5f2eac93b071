Partial Module Details

#Region " Déclarations des variables globales "
    Friend WithEvents lblFrame3SDD_B2BDestinatairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3SDD_B2BDestinataires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDD_B2BDestinatairesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BDestinatairesEMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BDestinatairesComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFrame3SDD_B2BDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents lvFrame3SDD_B2BDestinataires As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents RIIMESDD_B2BDestinatairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblFrame3SDD_B2BDestinatairesCodeDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BDestinatairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDD_B2BDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDD_B2BDestinataires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents siFrame3SDD_B2BDestinataires1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents lcgFrame3SDD_B2BDestinatairesDetailDuDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BDestinatairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BDestinataires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colSDD_B2BDestinatairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDD_B2BDestinatairesDOD_AGENCE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDD_B2BDestinatairesFrame3DetailIBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDD_B2BDestinatairesIBAN As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDD_B2BDestinatairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDD_B2BDestinatairesREPERE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDD_B2BDestinatairesFrame3DetailBanque As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDD_B2BDestinatairesBQE_NOM As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDD_B2BDestinatairesFrame3DetailCodePays As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDD_B2BDestinatairesBQE_CODEPAYS As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSDD_B2BDestinatairesFrame3DetailBIC As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3SDD_B2BDestinatairesBQE_BIC As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvcFrame3SDD_B2BDestinataires As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgFrame3SDD_B2BDestinatairesGROUPES As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3SDD_B2BDestinataires As DevExpress.XtraEditors.PanelControl
    Private WithEvents esiFrame3SDD_B2BDestinataires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblFrame3SDD_B2BDestinatairesSIREN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents esiFrame3SDD_B2BDestinataires4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BDestinatairesSIREN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcFrame3SDD_B2BDestinatairesInfoTurboRating As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ccgFrame3SDD_B2BDestinataireChartControlGraphique As DevExpress.XtraCharts.ChartControl
    Friend WithEvents peFrame3SDD_B2BDestinatairesEchelleTurboRating As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lciFrame3SDD_B2BDestinatairesCoface As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3SDD_B2BDestinatairesCpVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3SDD_B2BDestinatairesCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BDestinataires5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblFrame3SDD_B2BDestinatairesTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3SDD_B2BDestinatairesTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BDestinataires6 As DevExpress.XtraLayout.EmptySpaceItem
#End Region

End Module
