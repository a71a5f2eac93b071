Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports CommonSP
Imports ADODB

Partial Public Class FormBeneficiaireInternationalGroupe

#Region "Déclaration des variables"

    'Déclaration des variables
    Private objTableCodesBenef As New DataTable
    Private objTableCodesBanques As New DataTable
    Private objTableCodesPaysBanque As New DataTable
    Private objTableDevises As New DataTable
    Private objTableBeneficiaire As New DataTable
    Private objTableTemp As New DataTable
    Private objTableGroupesCompteSelectionne As New DataTable
    Private objTableCopieGroupe As New DataTable
    Private dataViewGroupe As DataView
    Private DataViewGridAutresGroupes As New DataView
    Private DataViewGridGroupe As New DataView

    'Permet d'activer le traitement du OnCheck des cases à cocher en fonction MODIF ou CREA
    Private blnActiverCaseACocher As Boolean = False

    'Permet d'activer le traitement de la sélection du nouveau bénéficiaire
    Private blnActiverEventCboLeave As Boolean = False

    'Permet d'activer les traitements de la sélection d'un coupled BICB/compte indicatif
    Private blnActiverEventCboSelectChanged As Boolean = False

    'Déclaartion des variables utilisées pour la RECHERCHE
    Dim intIdBenef As Integer = -1
    ''' <summary>
    ''' -1 means no beneficiary, bank or account has been chosen yet; only the modification path of
    ''' the constructor sets intIdBenef and intIdCompte.
    ''' </summary>
    Dim intIdBanque As Integer = -1
    Dim intIdCompte As Integer = -1
    Dim intIdBanqueTampon As Integer = -1

    'Variable permettant de savoir si le coupe BIC/Compte est un nouveau ou non
    Private blnNouveau As Boolean = False

    'Variable permettant de savoir si on autorise ou non la modification du bénéficiaire 
    'Si on a coché l'existant pour une banque on ne peut plus modifier la banque
    Private blnModifAutorisee As Boolean = True

    'Variable permettant de savoir s'il faut associer un bénéficiaire existant à une société
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False

    'Variable afin de savoir si on retrouve sur l'écran la zone paramétré par défaut
    Private strGroupe As String = ""

    'Variable permettant de savoir s'il faut poser une question
    Private blnPoserQuestion As Boolean = True

    'Variable the bank String 
    Private strLibelleBanqueInitial As String = ""

    'Permet de savoir s'il faut mettre à jour les coordonnées du compte
    Private blnMajBanque As Boolean = True

    'Déclaartion des variables concernant l'affichage 
    'pour savoir si le panel groupe est à l'état
    '-Détaillé
    '-Reduit
    '-Aucun autres groupes n'a été créés
    Private intEtatAffichageGroupes As Integer = 0
    ''' <summary>
    ''' Each display state is a distinct power of two (2, 4, 8 here, 16 and 32 for the bank, 64 and
    ''' 128 for the beneficiary), so no two states of any panel share a bit.
    ''' </summary>
    Private AUTRES_GROUPES_DETAILLE As Integer = 2
    Private AUTRES_GROUPES_REDUIT As Integer = 4
    Private AUCUN_AUTRE_GROUPE As Integer = 8

    'Déclaartion des variables concernant l'affichage 
    'pour savoir si le panel compte est à l'état
    '-Détaillé
    '-Reduit
    Private intEtatAffichageBanque As Integer = 0
    Private BQE_DETAILLE As Integer = 16
    Private BQE_REDUIT As Integer = 32

    'Déclaartion des variables concernant l'affichage 
    'pour savoir si le panel bénéficiaire est à l'état
    '-Détaillé
    '-Reduit
    Private intEtatAffichageBenef As Integer = 0
    Private BENEF_DETAILLE As Integer = 64
    Private BENEF_REDUIT As Integer = 128

    'Variables contenant les hauteurs en version détaillé
    Private intHauteurFormLocale As Integer = 901
    Private intHauteurGbxBanqueLocale As Integer = 182
    Private intHauteurGbxCompteLocale As Integer = 271
    Private intHauteurGbxGroupLocale As Integer = 258
    Private intHauteurPnlBenefLocale As Integer = 259
    Private intHauteurPanelControl1 As Integer = 809
    Private intHauteurGbxReference As Integer = 259


    'Contient l'ensemble des nouvelles données saisie par l'utilisateur
    Dim donnees() As String = {"", "", "", "", "", "", "", "", "", "", "False", "", "", "", "", "", "", ""}

    'Contient l'ensemble des données provenant de la base avant gestion (MODIF)
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "False", "", "", "", "", "", "", ""}

   
#End Region

    ''' <summary>
    ''' Constructeur utilisé pour créer et modifier un groupe et ses banques
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)

        InitializeComponent()

        Dim DataRowLigneSelectionneeGrid As DataRow ' Contient la ligne séléctionnée du datagrid parent

        Dim tabParam() As Object = Recherche.RechercheRecupererElementRecherche()
        If Not tabParam Is Nothing Then
            ' strGroupe stays "" when the search returns no element; only the first element is
            ' kept.
            strGroupe = CStr(tabParam(0))
        End If

        ' In creation mode, the parent grid is not read, and any bank identifier passed in is
        ' ignored.
        If blnModif = True Then

            'Recupération et affectation des variables
            Dim objGridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
            ' Modification requires a selected row in the parent grid whose ID_BENEF and DOB_CODE
            ' are not null, because CInt throws on DBNull.
            DataRowLigneSelectionneeGrid = DataGrid1.DataGridRecupererLigneSelectionnee(objGridViewGroupe)
            intIdBenef = CInt(DataRowLigneSelectionneeGrid.Item("ID_BENEF")) 'Identifiant du beneficiaire choisi
            intIdCompte = CInt(DataRowLigneSelectionneeGrid.Item("DOB_CODE")) 'Identifiant du compte choisi

            ' -1 is the default for intIdBanque1 and means no bank was given, so intIdBanqueTampon
            ' then keeps its own -1.
            If Not intIdBanque1 = -1 Then
                intIdBanqueTampon = intIdBanque1
            End If

        End If

        ' Ajoute l'icône de l'application aux feuilles.
        Me.Icon = General.IconeSuiteEntreprise

        'Traduction
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

End Class
