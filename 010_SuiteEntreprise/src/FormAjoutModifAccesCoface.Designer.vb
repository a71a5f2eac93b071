Partial Class FormAjoutModifAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Panel4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextboxMontant1 As ControlUtil.TextboxMontant
    Friend WithEvents TextboxMontant2 As ControlUtil.TextboxMontant
    Friend WithEvents TextboxMontant3 As ControlUtil.TextboxMontant
    Friend WithEvents TextboxMontant4 As ControlUtil.TextboxMontant
    Friend WithEvents CheckBox1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckBox2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckBox3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckBox4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMDPCoface As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Label33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIndicePondere As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAvertissement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkNonScore As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSupprimerCompteTurboRating As DevExpress.XtraEditors.SimpleButton
End Class
