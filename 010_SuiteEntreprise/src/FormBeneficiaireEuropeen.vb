' Declares the state, constructor and disposal of a DevExpress form, along with part of its
' designer control fields. The form keeps several DataTables, edit and display flags, ids and
' layout heights. The constructor runs InitializeComponent first. Only in modify mode does it then
' take the selected element id from the global gintIdElementSelectionne, plus an optional bank id.
' After that it applies the local layout, sets the icon and runs the translation pass over its
' controls. Dispose releases the designer components container before calling the base form.
Imports ADODB
Imports TurboDLL
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Web


Partial Public Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables"

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler
    Private objTableCodesBenef As DataTable = New DataTable
    Private objTableCodesBanques As DataTable = New DataTable
    Private objTableCodesPaysBanque As DataTable = New DataTable
    Private objTableBeneficiaire As DataTable = New DataTable
    Private objTableTemp As DataTable = New DataTable
    Private objTableGroupesCompteSelectionne As DataTable = New DataTable
    Private lblGroupeVideDataGridGroupe As Label = New Label
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Both arrays have 17 slots, all starting empty, so each index refers to the same position in
    ''' either array.
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' -1 means no id; the constructor only replaces intIdBenef and intIdBanqueTampon, never
    ''' intIdCompte or intIdBanque.
    ''' </summary>
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanque As Integer = -1
    Private intIdBanqueTampon As Integer = -1
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnAfficherListe As Boolean = False
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True
    Private intEtatAffichageGroupe As Integer = 0
    Private intEtatAffichageBanque As Integer = 0
    ''' <summary>
    ''' Group codes (10, 20) and bank codes (100, 200) differ from each other and from 0, the
    ''' starting value of intEtatAffichageGroupe and intEtatAffichageBanque.
    ''' </summary>
    Private GROUPE_DETAIL As Integer = 10
    Private GROUPE_DEFAUT As Integer = 20
    Private BANQUE_DETAIL As Integer = 100
    Private BANQUE_DEFAUT As Integer = 200
    Private intHauteurFormLocale As Integer = 817
    Private intHauteurGbxBanqueLocale As Integer = 178
    Private intHauteurGbxCompteLocale As Integer = 254
    Private intHauteurGbxReference As Integer = 257
    Private intHauteurPanelControl1 As Integer = 715
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Private intRowHandle2 As Integer = -1

#End Region

#Region "Methode"

    ''' <summary>
    ''' blnModif is ByRef but only read. When it is False, both ids stay at -1 and intIdBanque1 is
    ''' ignored. When it is True and intIdBanque1 is left at -1, intIdBanqueTampon also stays at -1.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If blnModif = True Then
            ' Reads a global, so the caller must set gintIdElementSelectionne before constructing
            ' the form in modify mode.
            intIdBenef = gintIdElementSelectionne
            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If
        End If

        ' Layout, icon and translation come after InitializeComponent, so the controls exist by
        ' the time these steps touch them.
        MiseEnPageLocale()

        Me.Icon = IconeSuiteEntreprise

        GeneralRechercherControlATraduire(Me)

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on explicit disposal; the base Dispose runs
        ' whether disposing is True or False.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Declare"

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these controls' events.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEditCodePaysBDF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

#End Region

End Class
