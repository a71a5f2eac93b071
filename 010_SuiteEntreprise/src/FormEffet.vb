' Sets up a DevExpress XtraForm whose constructor picks one of two modes. When asked to modify, it
' copies the globally selected element id into the form's item id; otherwise it keeps a client id
' for prefilling. It then applies the shared application icon and runs the translation routine
' over the form's controls. Per-form state lives in private fields (ids starting at -1, data
' tables and flags), and the editors, panels, labels and buttons are WithEvents fields. Dispose
' releases the designer component container before the base form cleanup.
#Region "Imports"

Imports System.Drawing
Imports System.Windows.Forms
Imports CtlImpression.ClassImpression
Imports ControlUtil
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

#End Region

Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    ''' <summary>
    ''' Each DataTable is created along with the form, so these fields are never Nothing, even
    ''' before any rows are loaded into them.
    ''' </summary>
    Private objTableClient As New DataTable
    Private objTableCodesClients As New DataTable
    Private objTableTemp As New DataTable
    Private couleurVerr As Color = Color.Yellow
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Unlike the tables, this array starts as Nothing, so reading it before it is assigned yields
    ''' no array at all.
    ''' </summary>
    Private strTabDonneesInitialesForm As String() = Nothing

    Private ImageBaisse, ImageHausse, ImageStable As Image
    ''' <summary>
    ''' -1 is the starting value of each id field. The constructor replaces intIdEffet only in
    ''' modify mode and intIdClientPreremplissage only otherwise, so the other one stays at -1.
    ''' </summary>
    Private intIdEffet As Integer = -1
    Private intIdClient As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdCategorie As Integer = -1
    Private blnAjouterClientASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True
    Private intIdClientPreremplissage As Integer = -1
    Private strCodePostalInitial As String = ""
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnMajRIB As Boolean = True
    Private strLibelleCompteInitial As String = ""
    Private strSirenTampon As String = ""
    Private effet As ClsEffet

    Private blnForcage As Boolean = False
    Private intEtatForcage As Integer = 0

#End Region


#Region "New"

    ''' <summary>
    ''' Both parameters are optional. Called as New(), the form is not in modify mode and IdClient
    ''' defaults to -1, so intIdClientPreremplissage also ends up at -1.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdClient As Integer = -1)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        If blnModif = True Then
            ' The global is read once, at construction time. The caller must set
            ' General.gintIdElementSelectionne before creating the form with blnModif True, and
            ' later changes to it do not reach this form.
            intIdEffet = General.gintIdElementSelectionne
        Else
            ' Example: New(False, 42) leaves intIdEffet at -1 and sets intIdClientPreremplissage
            ' to 42.
            intIdClientPreremplissage = IdClient
        End If

        'icone de l'application 
        Me.Icon = General.IconeSuiteEntreprise

        'Traduction du formulaire
        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, Control))
    End Sub

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses. Assigning a
    ''' different control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents dtpCreation As ControlUtil.DateEditSuite
    Friend WithEvents dtpEcheance As ControlUtil.DateEditSuite
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxClient As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxEffet As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlClient2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlClient1 As DevExpress.XtraEditors.PanelControl
#End Region

#Region "Dispose"

    ''' <summary>
    ''' The container is disposed only on the disposing path, reached through Dispose(). On the
    ''' finalizer path, only the base cleanup runs.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container can be Nothing when no components were added, so it is checked before
            ' use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This call runs whatever the value of disposing, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Code généré par le Concepteur Windows Form"

    ' REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    ' Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

#End Region

    Friend WithEvents txtMontant As ControlUtil.TextboxMontantEq
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxEffet2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCreation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEcheance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkEffetVue As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxAcceptation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRefTireur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRefTire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCategorie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radEnAttente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radAccepte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radNonAccepte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBillet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbosCategorie As ControlUtil.ComboAlphaNum
    Friend WithEvents pnlCreation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlEcheance As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtEcheance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRefTireur As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtRefTire As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrerModif As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRisqueCouleur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlCoface As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlMontant As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRisqueCoface As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlEffet1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlClient As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBoutonsNouveau As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl

End Class
