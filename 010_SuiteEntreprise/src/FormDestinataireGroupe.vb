Option Strict Off
Option Explicit On

Imports TurboDLL.General
Imports ControlUtil.General
Imports ControlUtil.FormUtil
Imports ControlUtil
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System
Imports System.Data
Imports System.Exception
Imports System.Object
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Dim objTableCodesDest As New DataTable
    Dim objTableDestinataire As New DataTable
    Dim objTableGroupesCompteSelectionne As New DataTable 'utilisé pour lister les comptes faisant partie du groupe (c-à-d ceux ayant un groupe = celui du compte en cours)
    Dim objTableTemp As New DataTable

    Dim DataTableCopieGroupe As New DataTable 'Record copy of initial values to check if datas have been modified

    'les valeurs antérieures de certains contrôles (nécessaires pour annuler les modifs lors de double-clic dans la grille, par exemple)
    Dim blnActiverEventCboLeave As Boolean = False
    ''' <summary>
    ''' Both flags start False. Any handler that checks them does nothing until they are set True.
    ''' </summary>
    Dim blnActiverEventCboSelectChanged As Boolean = False


    ''' <summary>
    ''' The form starts in edit mode, not creation mode, until this flag is set.
    ''' </summary>
    Dim blnNouveau As Boolean = False


    ''' <summary>
    ''' Ten slots, all starting as empty strings. Any index above 9 raises IndexOutOfRangeException.
    ''' </summary>
    Dim donnees() As String = {"", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Same length and starting values as donnees, so the two arrays line up index by index.
    ''' </summary>
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' -1 means no recipient is loaded. It is kept for a new entry and when ID_DEST is null.
    ''' </summary>
    Dim intIdDest As Integer = -1 'Id destinataire
    ''' <summary>
    ''' -1 means no associated account. It is kept for a new entry and when DOD_CODE is null.
    ''' </summary>
    Dim intIdCompte As Integer = -1 'Id compte associé

    ''' <summary>
    ''' An empty string is the starting point before any account is loaded. A comparison against an
    ''' empty field sees no change.
    ''' </summary>
    Dim strCompteBancaireInitial As String = ""
    Dim blnAjouterDestASocieteSelectionnee As Boolean = False
    ''' <summary>
    ''' Changes are allowed by default. Only an explicit assignment makes the form read-only.
    ''' </summary>
    Dim blnModifAutorisee As Boolean = True
    Dim strGroupe As String = "" 'Indique le groupe par défaut
    ''' <summary>
    ''' Starts True, so the question is asked unless it is switched off first.
    ''' </summary>
    Dim blnPoserQuestion As Boolean = True
    Dim strCodePostalInitial As String = ""
    Dim blnMajRIB As Boolean = True
    Dim strLibelleCompteInitial As String = ""

    ''' <summary>
    ''' The starting value 0 matches none of the three display states below (10, 11, 12). No state
    ''' is in force until one is assigned.
    ''' </summary>
    Dim intEtatAffichage As Integer = 0
    ''' <summary>
    ''' These three values must stay distinct, because intEtatAffichage is compared against them.
    ''' </summary>
    Dim AUTRES_GROUPES_DETAILLE As Integer = 10
    Dim AUTRES_GROUPES_REDUIT As Integer = 11
    Dim AUCUN_AUTRE_GROUPE As Integer = 12

    Dim intHauteurFormLocale As Integer = 708
    Dim intHauteurGroupLocale As Integer = 385
    Dim intHauteurGbxReference As Integer = 205

    Dim colorGrey As System.Drawing.Color = Drawing.Color.FromArgb(141, 141, 141)
    Dim colorLightBlue As System.Drawing.Color = Drawing.Color.FromArgb(217, 229, 245)
    Dim colorDarkBlue As System.Drawing.Color = Drawing.Color.FromArgb(171, 193, 222)

    'Events for which the client Code may need to act (throw an exception, exit the form, display message...)
    ' They transfer some info to the upper layer
    '
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    Dim intHauteurPanelControl1 As Integer = 600
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCaracteristiques2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents RepositoryItemTextEditReference As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit


    ''' <summary>
    ''' Call with blnModif = True only when a row is selected in DataGrid1. That row's ID_DEST and
    ''' DOD_CODE identify the recipient and account being edited. ByRef is declared, but the value
    ''' is only read here.
    ''' </summary>
    Sub New(Optional ByRef blnModif As Boolean = False)
        InitializeComponent()

        '*** Recherche de l'élément de recherche
        Dim aEl() As Object = Nothing
        ' When no search element comes back, strGroupe keeps its empty default. Otherwise the
        ' first element is turned into the default group with CStr.
        aEl = RechercheRecupererElementRecherche()
        If Not aEl Is Nothing Then
            strGroupe = CStr(aEl(0))
        End If

        '*** Modif
        If blnModif = True Then
            'Récupération de l'identifiant du destinataire
            Dim objView As DevExpress.XtraGrid.Views.Grid.GridView
            ' InitializeComponent has already run at this point, so the grid view and its selected
            ' row can be read.
            objView = DataGrid1.DatagridRecupererView
            Dim drv As System.Data.DataRow
            drv = DataGrid1.DataGridRecupererLigneSelectionnee(objView)
            ' A DBNull ID_DEST leaves intIdDest at -1, which is the same value as when no row is
            ' being edited.
            If IsDBNull(drv.Item("ID_DEST")) = False Then
                intIdDest = CInt(drv.Item("ID_DEST"))
            End If
            ' The associated account id comes from the DOD_CODE column, not from an ID column. A
            ' DBNull value leaves intIdCompte at -1.
            If IsDBNull(drv.Item("DOD_CODE")) = False Then
                intIdCompte = CInt(drv.Item("DOD_CODE"))
            End If
        End If


        '' Icone de la fiche
        Me.Icon = General.IconeSuiteEntreprise

        ' TRADUCTION ET CHANGEMENT DES POLICES
        Dim ctr As Control
        ' Translation and fonts are applied last, so every control that InitializeComponent
        ' created is in place when the form is passed in.
        ctr = Me
        GeneralRechercherControlATraduire(ctr)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Overrides dispose to clean up the component list.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. The finalizer path must not
        ' touch other managed objects.
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed on both paths, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub


    Friend WithEvents RepositoryItemTextEditLibelle As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dtpDernierPrel As ControlUtil.DateEditSuite
    Friend WithEvents dtpPremierPrel As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
