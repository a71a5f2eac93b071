Imports ControlUtil, TurboDLL, PlugIn
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Skins
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Partial Public Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Dim lblGroupeVideDataGridAutreGroupe As New Label
    Dim _intListeIdNouveauxMandats As New List(Of Integer)
    '----Module de paiement//
    'Variable permettant de sauvegarder les préférences de l'utilisateur côté paramétrage
    Dim _intNbJoursAvantExpirationPref As Integer = -1
    Dim _blnPaiementImmediatPref As Boolean = False
    Dim _blnModificationMontantAccepteePref As Boolean = False
    '//----DECLARATION DES DATATABLES QUI SERVIRONT POUR CHAQUE COMBO
    Dim objTableCodesDest As New DataTable
    Dim objTableCodesPays As New DataTable
    Dim objTableCodesBanques As New DataTable
    Dim objTableCodesPaysBanque As New DataTable
    Dim objTabledestinataire As New DataTable
    Dim objTableTemp As New DataTable
    Dim objTableGroupesCompteSelectionne As New DataTable
    Dim objTableCopieGroupe As New DataTable

    Dim objDataTableDesMandatsDuCompteSelectionne As New DataTable
    '//CERTAINES LIGNES (CE CODE DANS BOUCLE POUR) VA ÊTRE DECLENCHE
    '//QUAND ON MODIFIE AU LIEU DE QUAND ON ajoute
    '//IMPORTER POUR VERIFIER QUE LES VLEURS SONT PAS NULL
    Dim blnActiverEventCboLeave As Boolean = False
    '//FAIRE UN BOOLEEN QUI VA DETERMINER QUAND LE STRUCUTRATION EST FAITE PARCE QUE
    '//ILS Y AVAIT UN BUG ,LORSQUE L'UTILISATEUR CLIQUE SUR UN GROUPE PUIS SUR LE COMBO CODE BANQUE
    '//DES GROUPE SE STRUCTURAIENT
    Dim blnActiverEventCboSelectChanged As Boolean = False

    Dim blnNouveau As Boolean = False 'Permet d'indiquer si l'utilisateur a cliqué sur le bouton nouveau dans la grille



    ''' <summary>
    ''' In edit mode the recipient and account ids come from the row selected in DataGrid1. In new
    ''' mode intIdDest and intIdCompte stay at -1. An intIdBanque1 of -1 means no bank is passed in.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)


        '//INITIALISER LES COMPOSANTS

        InitializeComponent()

        Dim objRow As DataRow
        ''Recupère le groupe
        Dim resultat As Object() = Recherche.RechercheRecupererElementRecherche
        ' When the search returns Nothing, strGroupe keeps its initial empty string. Only the
        ' first element of the result is read.
        If Not resultat Is Nothing Then
            strGroupe = resultat(0)
        End If
        ' While language administration is running, the group box is left untouched.
        If Not TurboDLL.General.gblnAdministrationDesLanguesEnCours Then txtGroupe.Text = strGroupe
        ''//EST CE QUE LE FORMULAIRE EST CHARGEE EN MODE NOUVEAU OU MODIFICATION
        If blnModif Then
            Dim objDataView As DevExpress.XtraGrid.Views.Grid.GridView
            objDataView = DataGrid1.DatagridRecupererView


            ''//RECUPERE LA LIGNE DU GRID
            objRow = DataGrid1.DataGridRecupererLigneSelectionnee(objDataView)
            ' Both values are converted implicitly from Object, so the selected row must hold
            ' numbers in ID_DEST and DOD_CODE.
            intIdDest = objRow.Item("ID_DEST")
            intIdCompte = objRow.Item("DOD_CODE")

            ''//SI BESOIN D'ACTIVER UN RIB DIRECTEMENT DEPUIS LE FORMULAIRE BENEFICIAIRE
            If intIdBanque1 <> -1 Then
                ' intIdBanqueTampon is set only in edit mode and only for a real id. Otherwise it
                ' stays at -1.
                intIdBanqueTampon = intIdBanque1
            End If

        End If
        ''Modifie l'icone du formulaire
        Me.Icon = General.IconeSuiteEntreprise

        ''Traduction des libellés dans le formulaire
        Dim parent As Control = Me
        ' Translation runs last, after InitializeComponent has created every control it walks from
        ' the form down.
        TurboDLL.General.GeneralRechercherControlATraduire(parent)

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit dispose. The base class is disposed
        ' in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    ''' <summary>
    ''' Holds 17 values. Indexes 12, 15 and 16 start at "0" and all others start empty. donneesBase
    ''' starts with the same defaults.
    ''' </summary>
    Public donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "0", "0"} 'Permet de récupéerer les données d'un enregistrement de la BdD
    Public donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "0", "0"}
    ''' <summary>
    ''' -1 in any of these ids means no value has been chosen yet.
    ''' </summary>
    Public intIdDest As Integer = -1, intIdBanque As Integer = -1, intIdCompte As Integer = -1, intIdBanqueTampon As Integer = -1
    Public strLibelleBanqueInitial As String = "", blnMajBanque As Boolean = True, blnModifAutorisee As Boolean = True
    Public blnAjouterDestASocieteSelectionnee As Boolean = False
    Public strGroupe As String = "", blnPoserQuestion As Boolean = True, intEtatAffichageGroupes As Integer = 0
    ''' <summary>
    ''' The three display states are distinct powers of two. intEtatAffichageGroupes starts at 0,
    ''' which matches none of them.
    ''' </summary>
    Private AUTRES_GROUPES_DETAILLE As Integer = 2, AUTRES_GROUPES_REDUIT As Integer = 4, AUCUN_AUTRE_GROUPE As Integer = 8


    ''//CONTIENT LE RANG DE MANDAT DONT L'UTILISATEUR A CLIQUE A L'OUVERTURE DU FORMULAIRE
    '//POUR QUE LORSQU'IL MODIFIE UN MANDAT POUR RECLIQUER SUR LE MANDAT
    Dim intRowHandleMandat As Integer = -1

    '//AFFICHER MESSAGE QUAND ON ML'A DETAIL DU MANDAT EST VIDE
    Dim lblMandatVideDataGridMandat As New System.Windows.Forms.Label
    Dim objEtatMandat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance
    Dim objTypeMandat As New clsTypeMandat
    Dim intHauteurFormLocale As Integer = 834
    Dim intHauteurGbxGroupLocale As Integer = 317
    Dim intHauteurGbxReference As Integer = 204

    Dim blnReglementAuto As Boolean = False
    ''' <summary>
    ''' -1 means no total number of debits has been set. The same applies to intPeriodicite.
    ''' </summary>
    Dim intNbReglements As Integer = -1
    Dim blnReglementsPermanents As Boolean = False
    Dim intPeriodicite As Integer = -1
    Dim gstrAncienBIC As String = ""
    Dim gstrAncienIBAN As String = ""
    Dim gblnpremierupdatebanque As Boolean = True


    '//DECLARER DATATABLE QUI PERMET DE RECHERCHER SI UN COMPTE POSSEDE UN MANDAT
    '//STOCKER LA STRING SQL (POUR RECHERCHE DE MANDAT

    '//PERMET DE SAVOIR QUAND LE CONTRLE EVENT EST UTILISE EXTERNEMENT PAR LES AUTRES MODULES
    '//PAR EXEMPLE EVENT FAIT APPELER PAR FORM CODE GENERATION
    Dim blnActiverEvenement As Boolean = True

    Dim intHauteurPanelControl1 As Integer = 734

End Class
