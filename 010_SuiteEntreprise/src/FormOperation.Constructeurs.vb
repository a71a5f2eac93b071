Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports ControlUtil
Imports ControlUtil.General
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports SuiteEntreprise.General

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' All eight slots start as empty strings, so reading any index before loading gives "" rather
    ''' than Nothing.
    ''' </summary>
    Public donneesOperation() As String = {"", "", "", "", "", "", "", ""} ' Tableau qui contiendra certaines franges de la table operation.
    'Note : donneesOperation(0) correspondra au nom de l'opération, donneesOperation(1) à la valeur de l'opération par défaut.
    Public donneesOpeEtebac() As String = {"", "", "", ""} 'Tableau qui contiendra certaines franges de la table operation_etebac.
    Public donneesOpeEbics() As String = {"", "", ""} 'Tableau qui contiendra certaines franges de la table operation_ebics.
    Public donneesBaseOperation() As String = {"", "", "", "", "", "", "", ""} 'Tableau qui contiendra certaines franges de la table operation de base. 
    'Note : donneesBaseOperation(0) correspondra au nom de l'opération, donneesBaseOperation(1) à la valeur de l'opération par défaut.
    Public donneesBaseOpeEtebac() As String = {"", "", "", ""} 'Tableau qui contiendra certaines franges de la table operation_etebac de base .
    Public donneesBaseOpeEbics() As String = {"", "", ""} 'Tableau qui contiendra certaines franges de la table operation_ebics de base.
    Public donneesBaseOpeSWIFTNet() As String = {"", "", ""} 'Tableau qui contiendra certaines franges de la table operation_swiftnet de base.
    Public WithEvents _ParamDiversSWIFTNet As New TurboDLL.General.Chaine
    Dim blnActiverEventCboSelectChanged As Boolean = False
    Dim intLongTextSelectionne As Integer = 0
    ''' <summary>
    ''' The value -1 means no id is set; each constructor replaces it only where it receives one.
    ''' </summary>
    Private intIdServeur As Integer = -1
    Private intIdOperation As Integer = -1
    Private intIDServeurConversion As Integer = -1
    Dim strCarte As String = ""
    Dim intServeur As Integer = -1

    Dim objTableTemp As New DataTable
    Dim blnEnregistrerEtNouveau As Boolean = False
    Dim blnEnregistrerEtDupliquer As Boolean = False
    Dim blnCopierActive As Boolean = False
    Dim blnCollerActive As Boolean = False
    Dim intHauteurForm As Integer = 412
    Dim gstrTypeServeur As String = ""
    Dim strSensOperation As String = ""
    Dim strTailleOperation As String = ""
    Dim blnRepositoryItemTextEditOperationValueLeave As Boolean = True

    Dim intFileFormat As Integer = 0

    Dim blnListeExhaustive As Boolean = False
    Dim blnProblemeLorsDeLaSauvegarde As Boolean = False
    Dim blndtm As Boolean = True

    'Gestion des tooltip

    ''' <summary>
    ''' Operation types whose default form is named "OperationDefautRetour" instead of
    ''' "OperationDefaut". The entries are upper case and separated by semicolons.
    ''' </summary>
    Dim lstOperationsRetour As String = "TRVW;CAMT054_SDD;SMRACK;SMRPSR;PSR;SMRP14;SMRENR"

    Dim _blnActiverEvenement As Boolean = True

    ''' <summary>
    ''' When blnModif is True, the operation id is taken from the global gintIdElementSelectionne,
    ''' so that global must be set before this constructor runs. Otherwise the id stays -1.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False)
        InitializeComponent()
        If blnModif = True Then
            ' The global is copied at construction time, so later changes to it do not affect this
            ' form.
            intIdOperation = gintIdElementSelectionne
        End If
        ' Set after InitializeComponent, so it replaces any icon the designer assigned.
        Me.Icon = IconeSuiteEntreprise
        ' Called after InitializeComponent, so the form's controls already exist when the form is
        ' passed in.
        GeneralRechercherControlATraduire(Me)
        strForm = "Operation"


    End Sub
    ''' <summary>
    ''' Opens the window for an operation type's default values. intServ keeps -1 when no server is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal pstrTypeOperation As String, Optional ByVal intServ As Integer = -1)
        InitializeComponent()
        Me.Icon = IconeSuiteEntreprise
        strTypeOperation = pstrTypeOperation

        LookUpEditServeur.Focus()
        GeneralRechercherControlATraduire(Me)
        intServeur = intServ

        ''Stocke le nom du formulaire
        strForm = "OperationDefaut"
        ' The type is upper-cased before the lookup, so callers may pass any casing. The lookup
        ' matches whole entries of the semicolon list only. A Nothing type
        ' throws at ToUpper, so this constructor needs a non-null pstrTypeOperation.
        If Array.IndexOf(lstOperationsRetour.Split(";"c), strTypeOperation.ToUpper) >= 0 Then
            strForm = "OperationDefautRetour"
        End If
    End Sub
    ''' <summary>
    ''' Opens an existing operation by id, together with a server id kept in intIDServeurConversion.
    ''' </summary>
    Public Sub New(ByVal intIDOperationPP As Integer, ByVal intIDServeurPP As Integer)
        InitializeComponent()
        Me.Icon = IconeSuiteEntreprise

        intIdOperation = intIDOperationPP
        intIDServeurConversion = intIDServeurPP
        strForm = "Operation"
    
        GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' Releases the designer components only on an explicit dispose, then lets the base form free
    ''' its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
