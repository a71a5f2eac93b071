' Declares the fields of a DevExpress form: a list of an account's domiciliations, two integer
' codes that name the group display modes, the component container, and WithEvents controls. The
' controls fall into three groups: a bar manager with a drop-down of mandate-editing choices, a
' group grid bound to a one-table DataSet, and a panel of ultimate debtor inputs. No statements
' run here. WithEvents lets methods handle these controls' events through Handles clauses, and
' each grid column field is named after the DataTable column it pairs with.
Imports CommonSmartPayment.CommonTools
Imports CommonSmartPayment.Database
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports SuiteEntreprise.Constantes
Imports DevExpress.XtraTab
Imports EvolisApi
Imports ControlUtil
Imports DevExpress.XtraBars
Imports ParametrageMandats
Imports Database
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Partial Public Class FormDestinataireDD_B2B
    Inherits XtraForm

#Region "Déclarations"
    ''' <summary>
    ''' It has no initializer, so it stays Nothing until assigned and must be assigned before
    ''' anything reads it.
    ''' </summary>
    Private listeDomiciliations As List(Of String)                'liste des domiciliations d'un compte.

    'l'adresse, le code postal la ville et le pays


    Private Const GROUPE_DETAIL As Integer = 10      'Constante pour identifier l'affichage du détail des groupes
    Private Const GROUPE_DEFAUT As Integer = 20      'constante pour identifier l'affichage par défaut des groupes

#Region "Groupe Mandats"

    ''' <summary>
    ''' Typed as the IContainer interface and left as Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' This drop-down button and the four bar buttons below offer ways to edit a mandate: blank,
    ''' with creditor details, with debtor details, or complete.
    ''' </summary>
    Friend WithEvents DropDownButtonAjouterParametre As DevExpress.XtraEditors.DropDownButton
    ''' <summary>
    ''' These four BarDockControls are the docking areas that the BarManager declared below uses at
    ''' the form's edges.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManagerAjouterParametreTest As DevExpress.XtraBars.BarManager
    Friend WithEvents BarButtonEditerMandatVide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonEditerMandatAvecCoordonneesCreancier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonAvecCoordonneesDebiteur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonComplet As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Repository items are shared editor settings that grid columns use for in-place editing, here
    ''' for the amount and CFONB cells.
    ''' </summary>
    Friend WithEvents RITE_GridViewGroupe_Montant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITE_GridViewGroupe_CFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The DataSet holds DataTableGroupe, and its four DataColumns below line up with the four
    ''' GridViewGroupe columns declared after them.
    ''' </summary>
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable

    Friend WithEvents DEST_REPERE As System.Data.DataColumn
    Friend WithEvents DEST_MONTANT As System.Data.DataColumn
    Friend WithEvents DEST_REF_ID As System.Data.DataColumn
    Friend WithEvents DEST_RI As System.Data.DataColumn
    Friend WithEvents colGridViewGroupeDEST_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGridViewGroupeDEST_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGridViewGroupeDEST_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGridViewGroupeDEST_RI As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A combo box editor for the repère column, so users pick that value from a list rather than
    ''' typing it freely.
    ''' </summary>
    Friend WithEvents RICB_GridViewGroupe_Repere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnEditerMandatVide As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' The ultimate debtor panel holds an identification, a company name, two address lines and a
    ''' country code.
    ''' </summary>
    Friend WithEvents lblUltimateDebtorIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUltimateDebtorAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtUltimateDebtorAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblUltimateDebtorPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboUltimateDebtorCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblUltimateDebtorRaisonSociale As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The combo selects an ultimate debtor code, and the two buttons after it create or delete
    ''' one.
    ''' </summary>
    Friend WithEvents cbosCodeUltimateDebtorDEST As ControlUtil.ComboAlphaNum
    Friend WithEvents btnSupprimerUltimateDebtorDEST As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauUltimateDebtorDEST As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtUltimateDebtorIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxUltimateDebtor As DevExpress.XtraEditors.PanelControl

#End Region

End Class
