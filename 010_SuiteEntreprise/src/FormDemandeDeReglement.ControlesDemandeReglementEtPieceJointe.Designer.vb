Imports ControlUtil

Partial Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cbosCodeDest As ControlUtil.ComboAlphaNum
    Friend WithEvents txtCodeDest As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxEurovirement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlDemandeReglement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMotif1 As ControlUtil.MemoEditSuite
    Friend WithEvents lblRefCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMotif As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMontant As ControlUtil.TextboxMontantEq
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlDateExecution As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDateExecution As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents txtReferencePaiement As ControlUtil.TextboxAlphaNum
    Friend WithEvents chkDateExecution As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeEco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboEco As ControlUtil.ComboAlphaNum
    Friend WithEvents cboPaysBDF As ControlUtil.ComboAlphaNum
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBoutonsNouveau As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPDRE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPPJ As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents sbSelectionner As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControlMandatDemat As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditTrierCorrespondance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditHide As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbLecteur As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lvBrowse As System.Windows.Forms.ListView
    Friend WithEvents clmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmModifLe As System.Windows.Forms.ColumnHeader
    Friend WithEvents sbUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditCurrentPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents peImagePJ As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbVisualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerCheck As System.Windows.Forms.Timer
    Friend WithEvents ImageCollectionIconLarge As System.Windows.Forms.ImageList
    Friend WithEvents ImageCollectionIconSmall As System.Windows.Forms.ImageList
    Friend WithEvents WebBrowserVisu As System.Windows.Forms.WebBrowser
    Friend WithEvents pnlQXBAN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtQXBANIdentifiantInterneBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANCle As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANQX As ControlUtil.TextboxUtil
    Friend WithEvents chkPaiementImmediat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkModificationPaiementAcceptee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlDateExpiration As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDateExpiration As DevExpress.XtraEditors.TextEdit

End Class
