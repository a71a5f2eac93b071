' Partial form class that sets up entry creation for a bank statement. The constructor picks one
' of three modes (new, modification or integration) from its arguments, then takes its parameters
' either from the current search selection or from the caller's string array. When the selected
' tree node is the reconciliation node, the mode and parameters are worked out again. The private
' fields hold the mode, the entry, account and statement identifiers, and the data rows handed in
' by the caller. The control fields are declared WithEvents so that handlers with Handles clauses
' can bind to them.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports System.Threading
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Partial Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm


    Private objTableEcriture As New DataTable
    Private objTableTemp As New DataTable
    Private objTableTypesOperations As New DataTable
    ''' <summary>
    ''' The value -1 means no entry is selected. Only modification mode replaces it, using the
    ''' globally selected element.
    ''' </summary>
    Private intIdEcriture As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdReleve As Integer = 0

    Private blnEcrModifiable As Boolean = False
    Private blnEcrPrevUniquement As Boolean = False

    ''' <summary>
    ''' Nine slots in a String array. Under implicit conversion the False and 0 initialisers are
    ''' stored as the strings "False" and "0".
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", False, "", 0, ""}
    Private objDonneesIntegration As DataRow
    Private strParametres() As Object
    Private objCreationEcriture As ClsCreationEcriture = Nothing

    ''' <summary>
    ''' intEtat holds one of the three values below. They are ordinary instance fields compared by
    ''' value, not Const declarations.
    ''' </summary>
    Private intEtat As Integer
    Private NOUVEAU As Integer = 1
    Private MODIFICATION As Integer = 2
    Private INTEGRATION As Integer = 3
    Private blnActiverEventCboSelectChanged As Boolean = True

    Private blnIsFromRapprochement As Boolean = False
    Private blnOnlyOne As Boolean = False
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Private blnValidationDepuisMontant As Boolean = False
    Private blnIsCtrlKeyPressed As Boolean = False
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Win32 FlashWindow from user32. Passing Invert (1) as bInvert toggles the window's caption
    ''' state on each call.
    ''' </summary>
    Private Declare Function FlashWindow Lib "user32" (ByVal hwnd As Integer, ByVal bInvert As Integer) As Integer
    Const Invert As Integer = 1
    Dim intNbFlash As Integer = 3

    ''' <summary>
    ''' blnModif takes priority over objDonnees. For example, blnModif False with a non-null row
    ''' gives INTEGRATION, and strParametres then comes from strDonnees rather than from the search
    ''' selection.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByVal objDonnees As DataRow = Nothing, _
                   Optional ByVal strDonnees() As String = Nothing, Optional ByVal blnEcrPrevUniquementPP As Boolean = False, _
                   Optional ByVal objCreationEcriturePP As ClsCreationEcriture = Nothing, Optional ByVal blnIsFromRapprochementPP As Boolean = False, _
                   Optional ByVal blnOnlyOnePP As Boolean = False, Optional ByVal sender As Object = Nothing)

        ' Runs first so the designer-created controls exist before the mode setup below uses any
        ' of them.
        Me.InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise

        blnEcrPrevUniquement = blnEcrPrevUniquementPP
        objCreationEcriture = objCreationEcriturePP
        blnOnlyOne = blnOnlyOnePP
        blnIsFromRapprochement = blnIsFromRapprochementPP

        If blnModif = True Then
            intIdEcriture = gintIdElementSelectionne
            intEtat = MODIFICATION
            strParametres = Recherche.RechercheRecupererElementRecherche()
            ' In plain modification the caller's row is kept only when the form is opened from
            ' reconciliation.
            If blnIsFromRapprochement Then objDonneesIntegration = objDonnees
        ElseIf (objDonnees Is Nothing) Then
            intEtat = NOUVEAU
            strParametres = Recherche.RechercheRecupererElementRecherche()
        Else
            intEtat = INTEGRATION
            objDonneesIntegration = objDonnees
            strParametres = strDonnees
        End If

        ' On the reconciliation node the mode is rebuilt from blnModif alone, so INTEGRATION
        ' becomes NOUVEAU. strParametres is reloaded from the search, which discards any
        ' strDonnees. RemplirComboSociete(-1) is tested against the mode set above, so blnModif
        ' False with a row skips it, because that mode was INTEGRATION.
        If gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            If intEtat = NOUVEAU Then RemplirComboSociete(-1)
            intEtat = If(blnModif, MODIFICATION, NOUVEAU)
            strParametres = Recherche.RechercheRecupererElementRecherche()
            ' Here the caller's row is kept in every mode, including modification, unlike the
            ' branch above.
            objDonneesIntegration = objDonnees
        End If

        ' Called on every construction, whatever the mode chosen.
        Releves.ReleveReinitialiserListeDecalage()

        ' Runs last, once the mode and parameters are settled.
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' The components container is released only on an explicit Dispose. The base class is disposed
    ''' in both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These controls are created in InitializeComponent. Being WithEvents, they let handler
    ''' methods attach through Handles clauses.
    ''' </summary>
    Friend WithEvents cboTypeOperation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtpDate As ControlUtil.DateEditSuite
    Friend WithEvents dtpDateValeur As ControlUtil.DateEditSuite
    Friend WithEvents dtpDernierEcr As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDuree As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gbxSelection As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtCompte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxEcriture As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents radPrev As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radEcr As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblDateValeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLibelle As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblLibelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblNumPiece As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumPiece As ControlUtil.TextboxNum
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMontant As ControlUtil.TextboxMontant
    Friend WithEvents lblMonnaie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTypeEcr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSepar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumPeriodicite As ControlUtil.TextboxNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl

End Class
