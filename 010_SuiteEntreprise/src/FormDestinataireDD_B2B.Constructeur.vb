' Holds the state of a DevExpress form and sets it up on creation, and releases its designer
' components on disposal. The constructor decides between new and edit mode. In edit mode it takes
' its record id from the global gintIdElementSelectionne and, if given, a bank id. It then sets
' the icon and passes the finished form to GeneralRechercherControlATraduire. Most fields start
' empty or at -1 and are filled later by other code of the class.
Option Explicit On 

Imports System.Data.SqlClient
Imports TurboDLL.General

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

    Dim blnIsModif As Boolean = False
    Dim blnEditionManuelleDom As Boolean = False

    Dim objTableCodesDEST As New DataTable
    Dim objTableCodesBanques As New DataTable
    Dim objTableCodesPays As New DataTable
    Dim objTableCodesPaysBanque As New DataTable
    Dim objTabledestinataire As New DataTable
    Dim objTableCodesUltimateDebtorDEST As New DataTable
    Dim objTableCodesUltimateDebtorPays As New DataTable
    Dim objTableTemp As New DataTable

    Dim objDataTableDesGroupesDuCompteSelectionne As New DataTable
    Dim objDataTableDesMandatsDuCompteSelectionne As New DataTable

    Dim lblGroupeVideDataGridGroupe As New Label
    Dim lblMandatVideDataGridMandat As New Label

    Dim blnActiverEventCboLeave As Boolean = False
    Dim blnActiverEventCboSelectChanged As Boolean = False

    ''' <summary>
    ''' Starts as 18 empty strings and is Public, so it can be read or set from outside the form;
    ''' donneesBase is private and one slot shorter.
    ''' </summary>
    Public donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}

    Dim gstrAncienBIC As String = ""
    Dim gstrAncienIBAN As String = ""
    Dim gblnpremierupdatebanque As Boolean = True
    ''' <summary>
    ''' Id fields use -1 for "none"; intIdDEST leaves -1 only in edit mode.
    ''' </summary>
    Dim intIdDEST As Integer = -1
    Dim intIdCompte As Integer = -1
    Dim intIdBanque As Integer = -1
    Dim intIdBanqueTampon As Integer = -1
    Dim strUltimateRs As String = ""
    Dim strLibelleBanqueInitial As String = ""
    Dim blnMajBanque As Boolean = True
    Dim blnNouveau As Boolean = False
    Dim blnModifAutorisee As Boolean = True
    Dim blnAfficherListe As Boolean = False
    Dim blnAjouterDESTASocieteSelectionnee As Boolean = False
    Dim blnPoserQuestion As Boolean = True
    Dim intEtatAffichageGroupe As Integer = 0
    Dim intEtatAffichageBanque As Integer = 0
    Dim blnIsB2b As Boolean = True

    Dim intDodCodeSelectionne As Integer = -1

    Dim intRowHandle2 As Integer = -1
    Dim intRowHandleMandat As Integer = -1

    Private objEtatMandat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance()
    Private objTypeMandat As clsTypeMandat = New clsTypeMandat()

    ''' <summary>
    ''' blnModif is ByRef but only read. New(True, 5) sets intIdDEST from gintIdElementSelectionne
    ''' and intIdBanqueTampon to 5. New(True) leaves intIdBanqueTampon at -1. New() changes neither
    ''' id.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, _
                   Optional ByVal intIdBanque1 As Integer = -1)

        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        If blnModif = True Then
            intIdDEST = gintIdElementSelectionne
            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If
        End If

        blnIsModif = blnModif

        'Add any initialization after the InitializeComponent() call
        Me.Icon = General.IconeSuiteEntreprise
        ' Called only after InitializeComponent, so the form's controls already exist when it is
        ' passed the form.
        GeneralRechercherControlATraduire(Me)
    End Sub


    ''' <summary>
    ''' Designer components are released only when disposing is True; the base Dispose runs in every
    ''' case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


End Class
