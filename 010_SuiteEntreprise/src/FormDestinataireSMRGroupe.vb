' Declares the state and the designer controls of a DevExpress XtraForm for editing a recipient
' (destinataire) within a group. The controls cover identity and address fields, bank account
' entry in both split IBAN and QXBAN layouts, a payment schedule (first payment date, periodicity,
' end by date, by count or permanent), and a grid of other groups backed by its own DataSet.
' Alongside these sit private working fields for mandate ids, payment dates, a query result table
' and its SQL text. All fields are instance fields of the partial class, so any member of the form
' can read and change them.
Imports System.Windows.Forms.ComboBox

Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports System.Data.OleDb
Imports System.Collections.Generic


Imports TurboDLL

Partial Public Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables du formulaire"

    ''' <summary>
    ''' Uses the delegate signature InvalidUserEntryEventHandler, so every handler attached to this
    ''' event must match that delegate.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    ''' <summary>
    ''' Declared without New, so it holds Nothing until assigned, and calling Add or Count on it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private listeIdMandats As List(Of Integer)





    'Variables utilisés pour la gestion de l'état des mandats
    'Variables utilisés pour la gestion du type de mandat

    Private DatePremierReglement As DateTime
    ''' <summary>
    ''' DateTime is a value type, so this and the neighbouring date fields start at
    ''' DateTime.MinValue rather than Nothing, and an unset date cannot be told apart from a real
    ''' value by a null check.
    ''' </summary>
    Private DateDernierReglement As DateTime
    ''' <summary>
    ''' Kept separate from DateDernierReglement, so a scheduled last payment and the last one
    ''' actually made can hold different values.
    ''' </summary>
    Private DateDernierReglementEffectue As DateTime


    ''' <summary>
    ''' Starts as Nothing like strRequeteSQL below, so code reading its Rows must first check that a
    ''' query has filled it.
    ''' </summary>
    Private DTResult As DataTable
    Private strRequeteSQL As String


#End Region

    ''' <summary>
    ''' IContainer that designer-created components can be added to, so they are disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind to these fields, so renaming a field breaks
    ''' every Handles clause that names it, and assigning a new control to it moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkDemRegAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnEcheancier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colAutreDEST_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that grid columns reference, so one item can format
    ''' and edit several columns at once.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' DataSetMandat and DataTableMandat are typed as plain System.Data objects, and the generic
    ''' DataColumn1 to DataColumn5 fields are columns added at design time.
    ''' </summary>
    Friend WithEvents DataSetMandat As System.Data.DataSet
    Friend WithEvents DataTableMandat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents txtDernierDemReg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDernierPrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumNbPrel As ControlUtil.TextboxNum
    ''' <summary>
    ''' The rad-prefixed duration options are CheckEdit controls, and a DevExpress CheckEdit only
    ''' behaves as one of a set of exclusive choices when the set shares the same nonzero
    ''' RadioGroupIndex.
    ''' </summary>
    Friend WithEvents radDureeDemRegPermanents As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpDernierPrel As ControlUtil.DateEditSuite
    Friend WithEvents radDureeNbTotalDemReg As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDureeDernierDemReg As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPremierDem As ControlUtil.DateEditSuite
    Friend WithEvents lblDatePremierDemReg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumPeriodicite As ControlUtil.TextboxNum
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' These three DataColumn fields are named after mandate and recipient data but are separate
    ''' objects from the grid columns, and a grid column shows their data only when its FieldName
    ''' matches the column name.
    ''' </summary>
    Friend WithEvents AutreMANDAT_REF As System.Data.DataColumn
    Friend WithEvents AutreDEST_AUTO As System.Data.DataColumn
    Friend WithEvents MANDAT_ICS As System.Data.DataColumn
    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit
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
    ''' <summary>
    ''' GridViewAutreGroupe is the view that draws GridControlAutreGroupe, and the col-prefixed
    ''' GridColumn fields below belong to that view, not to any DataTable.
    ''' </summary>
    Friend WithEvents GridControlAutreGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAutreGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAutreDEST_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreDEST_RI As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The AutreDEST DataColumn fields of DataTableAutreGroupe are the table side of the
    ''' other-groups grid, and they pair with the grid columns only through matching FieldName
    ''' values.
    ''' </summary>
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
    ''' The ErrorProvider shows an error icon beside whichever control is passed to SetError, and
    ''' that icon stays until the same control's error is cleared.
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
    ''' The account number is entered across several separate TextboxUtil fields rather than one
    ''' box, so any code reading it must join the pieces in order.
    ''' </summary>
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    ''' <summary>
    ''' The QXBAN fields live in pnlQXBAN, apart from the IBAN boxes in pnlIban.
    ''' </summary>
    Friend WithEvents txtQXBANIdentifiantInterneBIC As ControlUtil.TextboxUtil
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQXBANBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANCle As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANQX As ControlUtil.TextboxUtil
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlQXBAN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A plain TextEdit, unlike txtnumNbPrel and txtnumPeriodicite which use
    ''' ControlUtil.TextboxNum, so any number read from it has to be parsed by the caller.
    ''' </summary>
    Friend WithEvents txtNombreJoursExpiration As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkExpiration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPaiementImmediat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkModificationPaiementAcceptee As DevExpress.XtraEditors.CheckEdit

End Class
