Imports System.Windows.Forms

Partial Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    Private blnIsModif As Boolean = False
    Private objTableCodesBenef As New System.Data.DataTable()
    Private objTableCodesBanques As New System.Data.DataTable()
    Private objTableCodesPaysBanque As New System.Data.DataTable()
    Private objTableDevises As New System.Data.DataTable()
    Private objTableBeneficiaire As New System.Data.DataTable()
    Private objTableTemp As New System.Data.DataTable()
    Private objTableGroupesCompteSelectionne As New System.Data.DataTable()
    Private lblGroupeVideDataGridGroupe As New System.Windows.Forms.Label()
    Private blnActiverCaseACocher As Boolean = False
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    Private donnees As String() = New String() {"", "", "", "", "", "", "", "", "", "", "False", "", "", "", "", "", "", ""}
    Private donneesBase As String() = New String() {"", "", "", "", "", "", "", "", "", "", "False", "", "", "", "", "", "", ""}
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanque As Integer = -1
    Private intIdBanqueTampon As Integer = -1
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnAfficherListe As Boolean = False
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private intEtatAffichageGroupe As Integer = 0
    Private intEtatAffichageBanque As Integer = 0
    Private GROUPE_DETAIL As Integer = 10
    Private GROUPE_DEFAUT As Integer = 20
    Private BANQUE_DETAIL As Integer = 100
    Private BANQUE_DEFAUT As Integer = 200
    Private intHauteurFormLocale As Integer = 821
    Private intHauteurGbxBanqueLocale As Integer = 179
    Private intHauteurGbxCompteLocale As Integer = 261
    Private intHauteurGbxReference As Integer = 261
    Private intHauteurPanelControl1 As Integer = 722
    Friend WithEvents btnHistorique As DevExpress.XtraEditors.SimpleButton
    Private intRowHandle2 As Integer = -1

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RepositoryItemLookUpEditDevise As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable
    Friend WithEvents BENEF_REPERE As System.Data.DataColumn
    Friend WithEvents BENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents BENEF_DEVISE As System.Data.DataColumn
    Friend WithEvents BENEF_REF_OPE As System.Data.DataColumn
    Friend WithEvents BENEF_CODEPAYS_BDF As System.Data.DataColumn
    Friend WithEvents BENEF_ECO As System.Data.DataColumn
    Friend WithEvents BENEF_FRAIS As System.Data.DataColumn
    Friend WithEvents BENEF_MODE_REG As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF1 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF2 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF3 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF4 As System.Data.DataColumn
    Friend WithEvents BENEF_PERIODICITE As System.Data.DataColumn
    Friend WithEvents BENEF_PREMIER_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_NB_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_FIN_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_TOP_DATE As System.Data.DataColumn
    Friend WithEvents BENEF_NBDECIMALE As System.Data.DataColumn
    Friend WithEvents BENEF_AUTO As System.Data.DataColumn
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PERIODICITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PREMIER_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_NB_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_FIN_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_TOP_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEditCodePaysBDF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSupprimerCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSupprimerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents btnAssocier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDissocier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGridGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtAdresseBanque1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnNouveauBanque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents btnMontrerBanque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxMotifRegl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMotif4 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMasquerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelSeparComptesGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparBenefCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBbanInconnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban0 As ControlUtil.TextboxUtil
    Friend WithEvents radIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlBbanConnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban1 As ControlUtil.TextboxUtil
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
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)
        InitializeComponent()
        If blnModif Then
            intIdBenef = General.gintIdElementSelectionne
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

End Class
