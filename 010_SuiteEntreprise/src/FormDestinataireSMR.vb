' Holds the state of a DevExpress form: a public event, private fields and constants, and Friend
' WithEvents controls. Only declarations appear here, so every field starts at its type's default
' (0, False or Nothing) until it is set.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handlers must match the InvalidUserEntryEventHandler delegate's signature, and Visual Basic
    ''' lets only this class raise the event with RaiseEvent.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler
    ''' <summary>
    ''' At class level a Dim field is Private by default, so this behaves like the Private fields
    ''' below.
    ''' </summary>
    Dim intDodCodeSelectionne As Integer
    Private listeDomiciliations As List(Of String)
    Private blnIsModif As Boolean
    Private objTableCodesDest As DataTable
    Private objTableCodesBanques As DataTable
    Private objTableCodesPays As DataTable
    Private objTableCodesPaysBanque As DataTable
    Private objTabledestinataire As DataTable
    Private objTableCodesUltimateDebtorDest As DataTable
    Private objTableCodesUltimateDebtorPays As DataTable
    Private objTableTemp As DataTable
    Private objDataTableDesGroupesDuCompteSelectionne As DataTable
    Private lblGroupeVideDataGridGroupe As Label
    Private blnActiverEventCboLeave As Boolean
    Private blnActiverEventCboSelectChanged As Boolean
    Private donnees() As String
    Private donneesBase() As String
    Private intIdDest As Integer
    Private intIdCompte As Integer
    Private intIdBanque As Integer
    Private intIdBanqueTampon As Integer
    Private strUltimateRs As String
    Private strLibelleBanqueInitial As String
    Private blnMajBanque As Boolean
    Private blnNouveau As Boolean
    Private blnModifAutorisee As Boolean
    Private blnAfficherListe As Boolean
    Private blnAjouterDestASocieteSelectionnee As Boolean
    Private blnPoserQuestion As Boolean
    Private intEtatAffichageGroupe As Integer
    Private intEtatAffichageBanque As Integer
    ''' <summary>
    ''' The three constants hold distinct values (20, 30 and 40), so an Integer compared against
    ''' them matches at most one.
    ''' </summary>
    Private Const GROUPE_DEFAUT As Integer = 20
    Private Const GROUPE_MONTRER_ULTIMATE As Integer = 30
    Private Const GROUPE_MASQUER_ULTIMATE As Integer = 40

    Private intHauteurFormLocale As Integer
    Private intHauteurGbxReference As Integer

    Private intHauteurPanelControl1 As Integer

    ''' <summary>
    ''' WithEvents lets methods bind to this control's events through Handles clauses, and assigning
    ''' a new control to the field moves those bindings to it.
    ''' </summary>
    Friend WithEvents btnHistorique As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit


    Private blnEditionManuelleDom As Boolean
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIban1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The ten IBAN boxes are declared out of numeric order; only the numeric suffix in each name
    ''' tells them apart.
    ''' </summary>
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Private intRowHandle2 As Integer

    ''' <summary>Required designer variable.</summary>
    Private components As System.ComponentModel.IContainer

End Class
