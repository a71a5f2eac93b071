Partial Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnNouveauUltimateDebtorBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCodeUltimateDebtorBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents gbxUltimateDebtor As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUltimateDebtorAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtUltimateDebtorAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtUltimateDebtorIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblUltimateDebtorPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSupprimerUltimateDebtorBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboUltimateDebtorCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblUltimateDebtorRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTypeOpe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeTypeOpe As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents gbxDateExec As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents radDate2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDate1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMasquerUltimate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSeparUltimate As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerUltimate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTableCategoryPurpose As System.Data.DataTable
    Friend WithEvents Code As System.Data.DataColumn
    Friend WithEvents Libelle As System.Data.DataColumn
    Friend WithEvents Commentaire As System.Data.DataColumn
    Friend WithEvents TextEditCommentaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents lblTaille_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditAddPieceJointe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlPieceJointe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTaille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonBrowsePieceJointe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditPathPieceJointe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtQXBANIdentifiantInterneBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANCle As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANQX As ControlUtil.TextboxUtil
    Friend WithEvents lblQXBAN As DevExpress.XtraEditors.LabelControl
End Class
