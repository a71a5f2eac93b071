Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents pnlQXBAN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtQXBANIdentifiantInterneBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANCle As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANQX As ControlUtil.TextboxUtil
    Friend WithEvents colMODIF_MONTANT_ACCEPTEE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPAIEMENT_IMMEDIAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNB_JOURS_AVANT_EXPIRATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MODIF_MONTANT_ACCEPTEE As System.Data.DataColumn
    Friend WithEvents PAIEMENT_IMMEDIAT As System.Data.DataColumn
    Friend WithEvents NB_JOURS_AVANT_EXPIRATION As System.Data.DataColumn
    Friend WithEvents RepositoryItemTextEditNbJourAvantExp As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemCheckEditPaiementImm As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)
        intDodCodeSelectionne = -1
        blnIsModif = False
        objTableCodesDest = New System.Data.DataTable()
        objTableCodesBanques = New System.Data.DataTable()
        objTableCodesPays = New System.Data.DataTable()
        objTableCodesPaysBanque = New System.Data.DataTable()
        objTabledestinataire = New System.Data.DataTable()
        objTableCodesUltimateDebtorDest = New System.Data.DataTable()
        objTableCodesUltimateDebtorPays = New System.Data.DataTable()
        objTableTemp = New System.Data.DataTable()
        objDataTableDesGroupesDuCompteSelectionne = New System.Data.DataTable()
        lblGroupeVideDataGridGroupe = New System.Windows.Forms.Label()
        blnActiverEventCboLeave = False
        blnActiverEventCboSelectChanged = False
        donnees = New String(17) {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
        donneesBase = New String(16) {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
        intIdDest = -1
        intIdCompte = -1
        intIdBanque = -1
        intIdBanqueTampon = -1
        strUltimateRs = ""
        strLibelleBanqueInitial = ""
        blnMajBanque = True
        blnNouveau = False
        blnModifAutorisee = True
        blnAfficherListe = False
        blnAjouterDestASocieteSelectionnee = False
        blnPoserQuestion = True
        intEtatAffichageGroupe = 0
        intEtatAffichageBanque = 0
        intHauteurFormLocale = 495
        intHauteurGbxReference = 199
        intHauteurPanelControl1 = 403
        blnEditionManuelleDom = False
        intRowHandle2 = -1

        InitializeComponent()

        If blnModif Then
            intIdDest = General.gintIdElementSelectionne
            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If
        End If
        blnIsModif = blnModif
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable
    Friend WithEvents DEST_REPERE As System.Data.DataColumn
    Friend WithEvents DEST_MONTANT As System.Data.DataColumn
    Friend WithEvents DEST_REF_ID As System.Data.DataColumn
    Friend WithEvents DEST_RI As System.Data.DataColumn
    Friend WithEvents colDEST_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEST_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnMasquerUltimate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerUltimate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelSepardestinataireUltimate As System.Windows.Forms.Panel
    Friend WithEvents lblUltimateDebtorIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUltimateDebtorAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtUltimateDebtorAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblUltimateDebtorPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboUltimateDebtorCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblUltimateDebtorRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCodeUltimateDebtorDest As ControlUtil.ComboAlphaNum
    Friend WithEvents btnSupprimerUltimateDebtorDest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauUltimateDebtorDest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtUltimateDebtorIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxUltimateDebtor As DevExpress.XtraEditors.PanelControl
End Class
