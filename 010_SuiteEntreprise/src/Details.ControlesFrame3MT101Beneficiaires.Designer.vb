Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Columns

Partial Friend Module Details
    Friend WithEvents lcgFrame3MT101BeneficiairesDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101BeneficiairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3MT101BeneficiairesEMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3MT101Beneficiaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3MT101BeneficiairesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BeneficiairesidentifiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BeneficiairesTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BeneficiairesCpVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BeneficiairesComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFrame3MT101Beneficiaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents lvFrame3MT101Beneficiaires As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents RIIMEMT101BeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblFrame3MT101BeneficiairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BeneficiairesCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BeneficiairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3MT101Beneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101Beneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101BeneficiairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents siFrame3MT101Beneficiaires1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3MT101Beneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101BeneficiairesTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BeneficiairesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101Beneficiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colMT101BeneficiairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3MT101BeneficiairesDOB_AGENCE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colMT101BeneficiairesFrame3DetailIBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3MT101BeneficiairesIBAN As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colMT101BeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3MT101BeneficiairesREPERE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colMT101BeneficiairesFrame3DetailBanque As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3MT101BeneficiairesBQE_NOM As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colMT101BeneficiairesFrame3DetailCodePays As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3MT101BeneficiairesBQE_CODEPAYS As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colMT101BeneficiairesFrame3DetailBIC As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfFrame3MT101BeneficiairesBQE_BIC As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvcFrame3MT101Beneficiaires As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgFrame3MT101BeneficiairesGROUPES As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3MT101Beneficiaires As DevExpress.XtraEditors.PanelControl
End Module
