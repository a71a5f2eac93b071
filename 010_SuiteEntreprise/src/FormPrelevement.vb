' Holds the state and controls of a DevExpress editing form whose fields cover accounts, recipient
' codes, company name, address, phone, RIB pieces, label and reference. The constructor picks one
' of two modes: with blnModif set it copies the global selected element id into intIdPrel,
' otherwise it keeps IdDest in intIdDestPreremplissage. Dispose releases the designer container
' before the base form.
Imports DevExpress.XtraEditors
Imports ControlUtil.ComboAlphaNum

Partial Public Class FormPrelevement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' As New applies to every name in the list, so each of the three fields gets its own empty
    ''' DataTable rather than sharing one.
    ''' </summary>
    Private objTableDestinataire, objTableCodesDest, objTableTemp As New DataTable
    Private couleurVerr As Color = Color.Yellow

    Private blnActiverEventCboLeave As Boolean = False, blnActiverEventCboSelectChanged As Boolean = False

    ' 0: libellé compte  
    ' 5: libellé R-sociale  
    ' 1: libellé Adresse1
    ' 2: libellé Adresse2
    ' 3: libellé Code postal
    ' 4: libellé Ville
    ' 6: RIBs
    ' 7: libellé destinataire
    ' 8: montants
    ' 9: libellé dernier modèle
    ' 10: sauvegarder sous (VIR/PREL)
    ' 11: libellé designation
    ' 12: reference
    ' 13: choix demandé ?
    Private donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", False}

    ''' <summary>
    ''' Uses the same slot layout as donnees, except that slot 9 starts at "0" instead of empty.
    ''' With Option Strict off, the trailing False in both arrays is stored as the string "False".
    ''' </summary>
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", "0", "", "", "", False}
    ''' <summary>
    ''' A value of -1 marks an id that is not yet known. The constructor sets intIdPrel only in
    ''' modification mode.
    ''' </summary>
    Private intIdPrel As Integer = -1, intIdDest As Integer = -1, intIdCompte As Integer = -1
    Private blnNouveau As Boolean = False, blnModifAutorisee As Boolean = True
    Private blnActionChkFiltre As Boolean = True, blnAjouterDestASocieteSelectionnee As Boolean = False, blnPoserQuestion As Boolean = True
    ''' <summary>
    ''' Filled from IdDest only when the form is not opened for modification.
    ''' </summary>
    Private intIdDestPreremplissage As Integer = -1
    Private strCodePostalInitial As String = ""
    Private blnMajRIB As Boolean = True
    Private strLibelleCompteInitial As String = ""

    ''' <summary>
    ''' Declared WithEvents so that handler methods can attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl

    Private prelevementDomestique As ClsPrelevement

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Both parameters are ByRef but are only read here. When blnModif is True, the prelevement id
    ''' is taken from gintIdElementSelectionne, so that global must hold the wanted id before
    ''' construction. When it is False, IdDest is kept, and the default of -1 leaves the field at
    ''' its initial value.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdDest As Integer = -1)
        MyBase.New()
        InitializeComponent()

        If blnModif Then
            intIdPrel = gintIdElementSelectionne
        Else
            intIdDestPreremplissage = IdDest
        End If
        Icon = IconeSuiteEntreprise
        ' Runs last so that the controls built by InitializeComponent already exist when the form
        ' is passed on.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer added no component that needs disposal,
            ' which is why it is checked first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs whether or not disposing is set, and always after components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBoutonsNouveau As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBoutonsModifier As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrerModif As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxPrelevement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkFiltre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboFiltre As ControlUtil.ComboAlphaNum
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVille As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumCodePostal As ControlUtil.TextboxNum
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The RIB is split over four boxes: the first, second and fourth accept only numbers, while
    ''' the third is alphanumeric.
    ''' </summary>
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCodeDest As ControlUtil.ComboAlphaNum
    Friend WithEvents txtReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtLibelle As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLibelle As DevExpress.XtraEditors.LabelControl

#End Region

End Class
