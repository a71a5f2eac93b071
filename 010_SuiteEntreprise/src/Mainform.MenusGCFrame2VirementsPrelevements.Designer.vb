Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents tsmiGCFrame2SupprimerEurovirementSEPA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouveauBeneficiaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierBeneficiaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerBeneficiaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2CreerUnEuroVirementSEPA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouvelleBanque As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierBanque As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerBanque As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2AjoutBeneficiaireAuGroupe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierBeneficiaireDuGroupe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerBeneficiaireDuGroupe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerEurovirementSEPARemise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouveauPrélèvement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierPrelevement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerPrevelement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouveauDestinataire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierDestinataire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerDestinataire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2CreerPrevelementDestinataire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2AjouterDestinataireGroupe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierDestinataireGroupe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerDestinataireGroupe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerPrelevementRemise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouveauMT101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierMT101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerMT101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2CreerMT101Beneficiaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerMT101Remise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouveauVirementInternational As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierVirementInternational As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerVirementInternational As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2CreerVirementInternationalBeneficiaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerVirementInternationalRemise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2NouveauVirementEuropeen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ModifierVirementEuropeen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerVirementEuropeen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2SupprimerVirementEuropeenRemise As System.Windows.Forms.ToolStripMenuItem

End Class
