Partial Module Recherche
    Friend WithEvents SMR_SuiviFlux_DemandesRefusees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_DemandesExpirees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_DemandesNonRepondues As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_DemandesClotureesEtPayees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_DemandesAcceptees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SMR_SuiviFlux_DemandesEnErreur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SMR_SuiviFlux_DemandesEnCours As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SMR_SuiviFlux_Historique_Des_Demandes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_ErreursTechniques As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_DemandesAccepteesPartiellement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SMR_SuiviFlux_ProfondeurDanalyse_Du As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pcselectionSMR_SuiviFlux As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents sbSelectionSMRSuiviFluxChoixColonnes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSelectionSMRSuiviFluxAfficherMasquerDetail As DevExpress.XtraEditors.SimpleButton
End Module
