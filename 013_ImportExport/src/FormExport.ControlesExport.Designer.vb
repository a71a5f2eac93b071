Partial Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFichierExport As DevExpress.XtraEditors.TextEdit
    Friend WithEvents radEffets As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lbCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheminBasesDeDonnees As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents radBenefEur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radVirEur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
End Class
