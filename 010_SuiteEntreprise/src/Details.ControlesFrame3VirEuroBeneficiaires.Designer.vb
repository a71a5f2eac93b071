#If Not _MyType = "Console" Then
Partial Module Details
#Region "Déclaration des variables du module"

#Region "Déclaration des variables controls"
    Friend WithEvents lciFrame3VirEuroBeneficiairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
#Region "Déclaration du grille des beneficiaires"
    'Création d'un DataGrid
    Friend WithEvents gcFrame3VirEuroBeneficiaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents lvFrame3VirEuroBeneficiaires As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colVirEuroBeneficiairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colVirEuroBeneficiairesFrame3DetailIBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colVirEuroBeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents RIIMEVirEuroBeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colVirEuroBeneficiairesFrame3DetailBanque As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colVirEuroBeneficiairesFrame3DetailCodePays As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colVirEuroBeneficiairesFrame3DetailBIC As DevExpress.XtraGrid.Columns.LayoutViewColumn
#End Region
    Friend WithEvents lcFrame3VirEuroBeneficiaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesidentifiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesEMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesCpVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBeneficiairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirEuroBeneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEuroBeneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents siFrame3VirEuroBeneficiaires1 As DevExpress.XtraLayout.SplitterItem
#Region "Détail du beneficiaire"
    Friend WithEvents lcgFrame3VirEuroBeneficiairesDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEuroBeneficiairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBeneficiairesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroBeneficiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3VirEuroBeneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lvfVirEuroBeneficiairesFrame3DetailDOB_AGENCE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfVirEuroBeneficiairesFrame3DetailIBAN As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfVirEuroBeneficiairesFrame3DetailVIR_REPERE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfVirEuroBeneficiairesFrame3DetailBQE_NOM As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfVirEuroBeneficiairesFrame3DetailBQE_CODEPAYS As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfVirEuroBeneficiairesFrame3DetailBQE_BIC As DevExpress.XtraGrid.Views.Layout.LayoutViewField
#End Region
    Friend WithEvents lcvVirEuroBeneficiairesFrame3Detail As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgVirEuroBeneficiairesFrame3DetailGROUPES As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3VirEuroBeneficiaires As DevExpress.XtraEditors.PanelControl

#End Region

#End Region

End Module
#End If
