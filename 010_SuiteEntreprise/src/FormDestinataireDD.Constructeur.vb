Imports TurboDLL.General
Imports ClassImpression.ItemInfo
Imports ClassImpression.HeaderFooter
Imports ClassImpression.GridHeadersClass
Imports System.Text.RegularExpressions
Imports System.Xml.XPath
Imports System.Threading 'Permet l'ajout du sleep
Imports ControlUtil
Imports SuiteEntreprise.General
Imports SuiteEntreprise.clsIBAN
Imports SuiteEntreprise.General.clsTraductionLangage

#Region "Avec_CFONB"
Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaration des variables privées partagées"
    Private intDodCodeSelectionne As Integer = -1
    Private blnIsModif As Boolean = False

#End Region
    'Permet de stocker les règles à appliquer pour chaque code OD , réservés au traitement des comptes destinataires
    Private objTableCodesDEST As New System.Data.DataTable
    Private objTableCodesBanques As New System.Data.DataTable
    Private objTableCodesPays As New System.Data.DataTable
    Private objTableCodesPaysBanque As New System.Data.DataTable
    Private objTabledestinataire As New System.Data.DataTable
    Private objTableCodesUltimateDebtorDEST As New System.Data.DataTable
    Private objTableCodesUltimateDebtorPays As New System.Data.DataTable
    Private objTableTemp As New System.Data.DataTable
    'objet table des données relative au compte selectionnées dans la grid view des groupes associes(carré bleu)
    Private objDataTableDesGroupesDuCompteSelectionne As New System.Data.DataTable
    Private objDataTableDesMandatsDuCompteSelectionne As New System.Data.DataTable

    Private lblGroupeVideDataGridGroupe As New System.Windows.Forms.Label
    Private lblMandatVideDataGridMandat As New System.Windows.Forms.Label


    'Ndp : SEPA : Créancier
    Private donnees As String() = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Starts with the same 17 empty slots as donnees.
    ''' </summary>
    Private donneesBase As String() = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Private gstrAncienBIC As String = ""
    Private gstrAncienIBAN As String = ""
    Private gblnpremierupdatebanque As Boolean = True

    ''' <summary>
    ''' These ids all start at -1. Only intIdDEST and intIdBanqueTampon are set in the constructor,
    ''' and only in edit mode.
    ''' </summary>
    Private intIdDEST As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanque As Integer = -1
    Private intIdBanqueTampon As Integer = -1
    Private strUltimateRs As String = ""
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnAfficherListe As Boolean = False

    Private blnAjouterDESTASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True

    Private intEtatAffichageGroupe As Integer = 0
    Private intEtatAffichageBanque As Integer = 0

    'contrôle ouverture et fermeture fiche
    '***********************************
    Private intRowHandle2 As Integer = -1 'contient le numéro de ligne courante ciblée dans le newGrid (-1 si pas de focus de ligne)
    '***********************************
    'On contrôle aussi cela pour Group
    '***********************************
    Private intRowHandleMandat As Integer = -1 'contient le numéro de ligne courante ciblée dans le newGrid2 (-1 si pas de focus de ligne)
    '***********************************
    Private objEtatMandat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance
    ''' <summary>
    ''' Each form creates its own instance of this, unlike objEtatMandat, which comes from
    ''' getInstance.
    ''' </summary>
    Private objTypeMandat As New clsTypeMandat

    ''' <summary>
    ''' In edit mode the recipient id comes from the global selection and an optional bank id can be
    ''' passed in. Otherwise the ids keep their -1 defaults. blnModif is ByRef, but this constructor
    ''' only reads it.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Only in edit mode is intIdDEST taken from gintIdElementSelectionne. A new recipient
        ' keeps -1.
        If blnModif = True Then
            intIdDEST = gintIdElementSelectionne
            ' -1 is the default meaning no bank was passed, so intIdBanqueTampon is then left at
            ' its own -1 default.
            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If
        End If

        blnIsModif = blnModif

        'MODIF_040910
        Me.Icon = General.IconeSuiteEntreprise
        ' This runs after InitializeComponent, so the controls it is given through Me already
        ' exist.
        Call GeneralRechercherControlATraduire(Me)
    End Sub

    'Form remplace Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is only released on an explicit Dispose, not from the finalizer
        ' path. MyBase.Dispose runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '****** ultimate debtor *********

End Class
#End Region
