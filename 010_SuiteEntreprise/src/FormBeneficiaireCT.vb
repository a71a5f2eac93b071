' Defines the state and construction of a beneficiary editing form built on a DevExpress XtraForm.
' The constructor chooses between creation and modification: in modification mode it takes the
' beneficiary id from the global selection and may keep a bank id passed by the caller. It then
' sets the form icon and translates the controls. The fields that follow hold lookup tables, flags
' and ids, most starting at -1 or False, and Dispose releases the designer container.
Imports System.Windows.Forms

Imports TurboDLL
Imports ClassImpression

Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Variables propres"

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    'Déclaration de variables
    Dim intDodCodeSelectionne As Integer = -1
    Private listeDomiciliations As List(Of String)
    Private blnIsModif As Boolean = False
    Private objTableCodesBenef As New DataTable
    Private objTableCodesBanques As New DataTable
    Private objTableCodesPays As New DataTable
    Private objTableCodesPaysBanque As New DataTable
    Private objTableBeneficiaire As New DataTable
    Private objTableCodesUltimateCreditorBenef As New DataTable
    Private objTableCodesUltimateCreditorPays As New DataTable
    Private objTableTemp As New DataTable
    Private objDataTableDesGroupesDuCompteSelectionne As New DataTable
    Private lblGroupeVideDataGridGroupe As New Label
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False


    ''' <summary>
    ''' Both arrays start as seventeen empty strings, so at construction they are equal element by
    ''' element.
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' The value -1 means no id. intIdBenef changes from -1 only when the constructor runs in
    ''' modification mode.
    ''' </summary>
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanque As Integer = -1
    ''' <summary>
    ''' Set only when modification mode is requested and the caller passes a bank id other than -1.
    ''' </summary>
    Private intIdBanqueTampon As Integer = -1
    Private strUltimateRs As String = ""
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnAfficherListe As Boolean = False
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True

    ''' <summary>
    ''' Starts at 0, which matches none of the GROUPE_ constants below.
    ''' </summary>
    Private intEtatAffichageGroupe As Integer = 0
    Private intEtatAffichageBanque As Integer = 0

    ''' <summary>
    ''' The four values 10, 20, 30 and 40 are distinct, so a state variable compared against them
    ''' selects exactly one case.
    ''' </summary>
    Private Const GROUPE_DETAIL As Integer = 10
    Private Const GROUPE_DEFAUT As Integer = 20
    Private Const GROUPE_MONTRER_ULTIMATE As Integer = 30
    Private Const GROUPE_MASQUER_ULTIMATE As Integer = 40

    Private intHauteurFormLocale As Integer = 495
    Private intHauteurGbxReference As Integer = 199
    Private intHauteurPanelControl1 As Integer = 403

    Private blnEditionManuelleDom As Boolean = False
    Private intRowHandle2 As Integer = -1

#End Region


#Region "Constructeur"

    ''' <summary>
    ''' Passing blnModif ByRef exposes the caller's variable, but this constructor only reads it.
    ''' For example, New(True, 5) sets intIdBenef from gintIdElementSelectionne and
    ''' intIdBanqueTampon to 5, while New(False, 5) ignores the 5 and leaves both ids at -1.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)
        MyBase.New()

        'Cet appel est requis par le Concepteur.
        InitializeComponent()

        'Ajoutez le code d'initialisation après l'appel InitialiserComponent
        If blnModif Then
            ' The global selection is read when the form is built, so it must already hold the
            ' wanted beneficiary before the form is created in modification mode.
            intIdBenef = gintIdElementSelectionne

            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If

        End If

        ' The mode flag is stored whether it is True or False.
        blnIsModif = blnModif

        'Affichage de l'icone personalisee
        Me.Icon = General.IconeSuiteEntreprise


        'Traduire le contenu
        GeneralRechercherControlATraduire(Me)
    End Sub

#End Region

    ''' <summary>
    ''' The component container is disposed only when disposing is True, and the base class is
    ''' called in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer created no container, so this check
            ' avoids a null call.
            If Not IsNothing(components) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Code généré par le Concepteur Windows Form "

    'Requis par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form.
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditCFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses can attach event handlers to
    ''' the group grid and its view.
    ''' </summary>
    Friend WithEvents GridControlGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSetGroupe As System.Data.DataSet
    Friend WithEvents DataTableGroupe As System.Data.DataTable
    Friend WithEvents BENEF_REPERE As System.Data.DataColumn
    Friend WithEvents btnHistorique As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit
#End Region


End Class
