' Declares a DevExpress XtraForm and the fields it works through: labels and alphanumeric text
' boxes for address lines, a bank group with BIC, address and country inputs, an account panel,
' and action buttons. It also declares two grids, each beside a DataSet holding one DataTable
' whose DataColumns share names with the grid columns prefixed "col". A further DataSet with a
' country name and ISO column sits next to a lookup editor for a country code column. Every
' control and data field is declared WithEvents, so handlers attach through Handles clauses.
Imports System.ComponentModel
Imports System.Math
Imports System.Data.OleDb
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.Accessibility
Imports DevExpress.XtraEditors.Controls

Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Constantes"
    ''' <summary>
    ''' Subscribers must match the signature of InvalidUserEntryEventHandler, and the event reaches
    ''' them only through a RaiseEvent on this form; with no subscriber, raising it does nothing.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler
#End Region

#Region "Declarations"

#Region "Référence aux tables et dataview"

#End Region

#Region "Declarations des variables"

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one detaches its
    ''' Handles-bound handlers from the old object and attaches them to the new one. Assigning
    ''' Nothing leaves the handlers attached to no object.
    ''' </summary>
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ControlUtil.TextboxAlphaNum is used for free-text address entry; its input rules live in
    ''' that type, not in this form.
    ''' </summary>
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' DataSetGroupe holds DataTableGroupe, whose fourteen BENEF_ columns each have a grid column
    ''' of the same name prefixed "col" in GridViewGroupe.
    ''' </summary>
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable
    Friend WithEvents BENEF_REPERE As System.Data.DataColumn
    Friend WithEvents BENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents BENEF_REF_OPE As System.Data.DataColumn
    Friend WithEvents BENEF_CODEPAYS_BDF As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF1 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF2 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF3 As System.Data.DataColumn
    Friend WithEvents BENEF_MOTIF4 As System.Data.DataColumn
    Friend WithEvents BENEF_PERIODICITE As System.Data.DataColumn
    Friend WithEvents BENEF_PREMIER_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_NB_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_FIN_VIR As System.Data.DataColumn
    Friend WithEvents BENEF_TOP_DATE As System.Data.DataColumn
    Friend WithEvents BENEF_AUTO As System.Data.DataColumn
    ''' <summary>
    ''' GridControlGroupe hosts GridViewGroupe, the view that holds the fourteen colBENEF_ columns
    ''' declared below.
    ''' </summary>
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PERIODICITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_PREMIER_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_NB_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_FIN_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_TOP_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are cell editors that grid columns share. Changing one alters editing in
    ''' every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' The lookup editor sits next to DataSetCodePaysBDF, whose table pairs a country name with an
    ''' ISO code.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEditCodePaysBDF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DataSetCodePaysBDF As System.Data.DataSet
    Friend WithEvents DataTableCodePaysBDF As System.Data.DataTable
    Friend WithEvents DEV_INTITULE_PAYS As System.Data.DataColumn
    Friend WithEvents DEV_ISO_PAYS As System.Data.DataColumn
    ''' <summary>
    ''' The second grid keeps only three columns (REPERE, MONTANT, AUTO), a subset of the fourteen
    ''' in DataTableGroupe. The Autre prefix keeps its names apart from the first grid's.
    ''' </summary>
    Friend WithEvents DataSetAutreGroupe As System.Data.DataSet
    Friend WithEvents DataTableAutreGroupe As System.Data.DataTable
    Friend WithEvents GridControlAutreGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents AutreBENEF_REPERE As System.Data.DataColumn
    Friend WithEvents AutreBENEF_MONTANT As System.Data.DataColumn
    Friend WithEvents AutreBENEF_AUTO As System.Data.DataColumn
    Friend WithEvents GridViewAutreGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAutreBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' RepositoryItemTextEditMontant is an amount editor, while RepositoryItemTextEdit1 carries no
    ''' name hinting at its column. Check which column uses each before changing one.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' XtraScrollableControl1 adds scroll bars when its contents exceed its visible area.
    ''' </summary>
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents RepositoryItemTextEditReferenceOperation As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents pnlgbxBanque As DevExpress.XtraEditors.PanelControl
#End Region

#End Region

    ''' <summary>
    ''' components is the only Private field here and the only one not declared WithEvents, so no
    ''' Handles clause can bind to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Four SimpleButtons follow; their Click behaviour comes from whatever handlers are bound to
    ''' these fields.
    ''' </summary>
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' gbxCompte is a PanelControl despite its gbx prefix, while gbxBanque below is a GroupControl,
    ''' which adds a caption bar.
    ''' </summary>
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' ControlUtil.ComboAlphaNum is used both for the bank country code and for the bank selector
    ''' cbosBanque.
    ''' </summary>
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtAdresseBanque1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnMontrerBanque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauBanque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents lblNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' txtnumTelephone is the only ControlUtil.TextboxNum here; every other text field uses
    ''' TextboxAlphaNum.
    ''' </summary>
    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl

End Class
