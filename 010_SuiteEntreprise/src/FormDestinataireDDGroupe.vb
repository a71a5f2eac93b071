' Declares the state of a DevExpress XtraForm: a public event, lookup and working DataTables,
' flags, identifiers, direct-debit scheduling values and the controls the form lays out. Because
' the class is declared Partial, these members belong to a single class with any other declaration
' of the same name, and that code reaches them without qualification. The Imports bring TurboDLL
' and ControlUtil namespaces or types into scope, so their shared members can be called
' unqualified. No field has an initialiser, so object references start as Nothing, Integers at 0,
' Booleans at False and Dates at Date.MinValue until code assigns them.
Imports TurboDLL.Param_Dest_DebiteurDirect
Imports TurboDLL.Param_Dossier_DD
Imports System.Data.OleDb
Imports ControlUtil.FunctionString
Imports ControlUtil.Param_DeviseISO
Imports ControlUtil.Param_Pays
Imports ControlUtil.Param_eco
Imports ControlUtil.ClsParamSocietes
Imports ControlUtil.FonctionsDates
Imports ControlUtil.ClsParamGroupe
Imports TurboDLL.DES_Commun
Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"
    ''' <summary>
    ''' Only code inside this class can raise the event; other code can only attach or detach
    ''' handlers. RaiseEvent does nothing when no handler is attached, so raising it is harmless
    ''' even if nobody listens.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    ''' <summary>
    ''' This label is not declared WithEvents, so a Handles clause cannot bind to its events;
    ''' AddHandler would be needed. Like any WinForms control, it is not displayed until it is added
    ''' to a Controls collection.
    ''' </summary>
    Private lblGroupeVideDataGridAutreGroupe As System.Windows.Forms.Label

    ''' <summary>
    ''' The list is Nothing until a New List is assigned, so calling Add or Contains before that
    ''' throws NullReferenceException.
    ''' </summary>
    Private listeIdMandats As List(Of Integer) 'Liste des Ids Mandats dont le groupe Dest est caché
    ''' <summary>
    ''' A List(Of Integer) does not reject duplicates, and Contains scans it linearly, so a repeated
    ''' id stays in the list twice.
    ''' </summary>
    Private _intListeIdNouveauxMandats As List(Of Integer) 'Liste des Ids Nouveaux Mandats
    ''' <summary>
    ''' Each DataTable field below is only a reference. Assigning one table to two fields shares it
    ''' rather than copying it, so a change made through one field shows through the other.
    ''' </summary>
    Private objTableCodesBenef As DataTable
    Private objTableCodesPays As DataTable
    Private objTableCodesBanques As DataTable
    Private objTableCodesPaysBanque As DataTable
    Private objTabledestinataire As DataTable
    Private objTableTemp As DataTable
    Private objTableGroupesCompteSelectionne As DataTable
    Private objTableCopieGroupe As DataTable
    Private objDataTableDesMandatsDuCompteSelectionne As DataTable
    ''' <summary>
    ''' The two flags are separate, so the Leave reaction and the selection-change reaction can be
    ''' switched independently. Both read False until code sets them.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean
    Private blnActiverEventCboSelectChanged As Boolean
    Private blnNouveau As Boolean
    Private donnees As String()
    Private donneesBase As String()
    ''' <summary>
    ''' These ids start at 0, and that value alone cannot tell an unassigned id from a real one
    ''' equal to 0.
    ''' </summary>
    Private intIdDest As Integer
    Private intIdBanque As Integer
    Private intIdCompte As Integer
    Private intIdBanqueTampon As Integer
    Private strLibelleBanqueInitial As String
    Private blnMajBanque As Boolean
    Private blnModifAutorisee As Boolean
    Private blnAjouterDestASocieteSelectionnee As Boolean
    Private strGroupe As String
    Private blnPoserQuestion As Boolean
    Private intEtatAffichageGroupes As Integer
    ''' <summary>
    ''' These three fields are ordinary Integer fields, not Const, so they are all 0 and equal to
    ''' each other until assigned. Before that, comparing intEtatAffichageGroupes with any of them
    ''' gives the same answer for all three states.
    ''' </summary>
    Private AUTRES_GROUPES_DETAILLE As Integer
    Private AUTRES_GROUPES_REDUIT As Integer
    Private AUCUN_AUTRE_GROUPE As Integer
    ''' <summary>
    ''' In a DevExpress GridView, row handle 0 is the first data row, so the default value already
    ''' points at a real row. Group rows and special rows, such as the new-item row, use negative
    ''' handles.
    ''' </summary>
    Private intRowHandleMandat As Integer
    Private lblMandatVideDataGridMandat As Windows.Forms.Label
    Private objEtatMandat As clsGestionEtatMandat
    Private objTypeMandat As clsTypeMandat
    ''' <summary>
    ''' These fields hold control heights, which WinForms measures as Integer pixel counts. They
    ''' stay 0 until a height is stored in them.
    ''' </summary>
    Private intHauteurFormLocale As Integer
    Private intHauteurGbxGroupLocale As Integer
    Private intHauteurGbxReference As Integer
    Private blnPrelevementAuto As Boolean
    ''' <summary>
    ''' An unset Date field holds Date.MinValue, the smallest possible Date. A real date compared
    ''' with an unset one is therefore always the later of the two.
    ''' </summary>
    Private DatePremierPrelevement As Date
    Private DateDernierPrelevement As Date
    ''' <summary>
    ''' The count and the periodicity are plain Integers with no range check here. Zero or negative
    ''' values are accepted as stored values.
    ''' </summary>
    Private intNbPrelevements As Integer
    Private blnPrelevementsPermanents As Boolean
    Private intPeriodicite As Integer
    Private DateDernierPrelevementEffectue As Date
    ''' <summary>
    ''' These fields start as Nothing. In VB, comparing Nothing with a string using = treats Nothing
    ''' as an empty string, so an unassigned value and an empty value compare equal.
    ''' </summary>
    Private gstrAncienBIC As String
    Private gstrAncienIBAN As String
    Private gblnpremierupdatebanque As Boolean
    ''' <summary>
    ''' Because the query text and its result table are fields, the last query and its rows outlive
    ''' the method that ran them and remain readable until overwritten.
    ''' </summary>
    Private DTResult As DataTable
    Private strRequeteSQL As String
    Private blnActiverEvenement As Boolean

    ''' <summary>
    ''' WithEvents wraps each field in a property. Assigning a new control detaches the
    ''' Handles-bound handlers from the old instance and attaches them to the new one, and assigning
    ''' Nothing leaves them attached to nothing.
    ''' </summary>
    Friend WithEvents btnEditerMandatVide As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxMandats As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlMandat As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMandat As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMANDAT_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbMANDAT_TYPE As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riteMANDAT_REF As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colMANDAT_DATE_SIGN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rideMANDAT_DATE_SIGN As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colEDITION_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbEDITION_MANDAT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents btnDissocierMandat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAssocierMandat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkEuroprelAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnEcheancier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colAutreMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' A DataSet holds tables by reference, and a table holds columns by reference. The numbers in
    ''' DataColumn1 to DataColumn5 do not set their position in a Columns collection; the order in
    ''' which they are added does.
    ''' </summary>
    Friend WithEvents DataSetMandat As System.Data.DataSet
    Friend WithEvents DataTableMandat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents txtDernierPrel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDernierPrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumNbPrel As ControlUtil.TextboxNum
    Friend WithEvents radDureePrelPermanents As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpDernierPrel As ControlUtil.DateEditSuite
    Friend WithEvents radDureeNbTotalPrel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDureeDernierPrel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPremierPrel As ControlUtil.DateEditSuite
    Friend WithEvents lblDatePremierPrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumPeriodicite As ControlUtil.TextboxNum
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxBalanceDesPaiements As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' These DataColumn fields become usable only after they are added to a table. A DataColumn can
    ''' belong to one table at a time, and adding it to a second table throws ArgumentException.
    ''' </summary>
    Friend WithEvents AutreMANDAT_REF As System.Data.DataColumn
    Friend WithEvents AutreDEST_AUTO As System.Data.DataColumn
    Friend WithEvents colMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbMANDAT_ICS As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents MANDAT_ICS As System.Data.DataColumn
    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' This is a plain Private Integer placed among the control declarations. It has no events and,
    ''' like the other height fields, stays 0 until set.
    ''' </summary>
    Private intHauteurPanelControl1 As Integer
    Friend WithEvents LookUpEditMandat As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BoutonTooltip2 As ControlUtil.BoutonTooltip
    Friend WithEvents chkRefMandat As DevExpress.XtraEditors.CheckEdit
    Private blnIsB2b As Boolean
    ''' <summary>
    ''' The IContainer is Nothing until assigned. Components added to it are disposed together when
    ''' the container itself is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlAutreGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAutreGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAutreDEST_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataSetAutreGroupe As System.Data.DataSet
    Friend WithEvents DataTableAutreGroupe As System.Data.DataTable
    Friend WithEvents AutreDEST_REPERE As System.Data.DataColumn
    Friend WithEvents AutreDEST_MONTANT As System.Data.DataColumn
    Friend WithEvents AutreDEST_REF_ID As System.Data.DataColumn
    Friend WithEvents AutreDEST_RI As System.Data.DataColumn
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlAutresGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAutresGroupes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDest As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A single ErrorProvider can flag many controls, because SetError keeps a separate message for
    ''' each control it is given.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents cbosCodeDest As ControlUtil.ComboAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The ten IBAN boxes are declared in descending order. Declaration order does not affect
    ''' on-screen layout or tab order, which come from each control's Location and TabIndex.
    ''' </summary>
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
    Friend WithEvents lblIban1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents txtMotif1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDevise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReferenceGroupe As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' The amount field uses a dedicated numeric control, while the currency shown next to it is a
    ''' LabelControl named txtDevise. That label only displays text and cannot be edited by the
    ''' user.
    ''' </summary>
    Friend WithEvents txtMontant As ControlUtil.TextboxMontant
    Friend WithEvents lblPaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDeclarationBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPaysBDF As ControlUtil.ComboAlphaNum
    Friend WithEvents cboEco As ControlUtil.ComboAlphaNum
    Friend WithEvents lblCodeEco As DevExpress.XtraEditors.LabelControl
#End Region

End Class
