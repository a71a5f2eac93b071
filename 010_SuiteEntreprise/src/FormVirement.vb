' Holds the state and designer controls of a DevExpress XtraForm partial class, and gives it two
' ways to be built: by a record id taken from shared state, or from a ClsVirementDomestique
' object. Both constructors call InitializeComponent first, then set the icon and pass the form to
' TurboDLL.General.GeneralRechercherControlATraduire. Integer ids use -1 as "none", and each
' constructor decides which of them, if any, receives a real value. Dispose releases the
' designer's component container before the base form.
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Office.Interop

Imports mobjVirement = ObjetSuite.ClsGeneriqueObjet
Imports System.Int32
Imports System.Drawing.Color
Imports System.Math
Imports System.Double

Partial Public Class FormVirement
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' These tables are created empty with each instance, so they are never Nothing, even before
    ''' anything fills them.
    ''' </summary>
    Private objTableBeneficiaire As New DataTable
    Private objTableCodesBenef As New DataTable
    Private objTableTemp As New DataTable

    Private couleurVerr As Drawing.Color = Drawing.Color.Yellow
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    Private strTabDonneesInitialesForm() As String = Nothing


    ''' <summary>
    ''' The value -1 means no record. intIdVir only changes when the first constructor is called
    ''' with blnModif True.
    ''' </summary>
    Private intIdVir As Integer = -1
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1

    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True

    Private blnActionChkFiltre As Boolean = True
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Dim blnPoserQuestion As Boolean = True
    ''' <summary>
    ''' This starts at -1. Only the first constructor with blnModif False can change it, and the
    ''' second constructor sets it back to -1.
    ''' </summary>
    Private intIdBenefPreremplissage As Integer = -1
    Dim strCodePostalInitial As String = ""
    Private blnMajRIB As Boolean = True
    Dim strLibelleCompteInitial As String = ""

    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    ''' <summary>
    ''' This is only assigned by the overloaded constructor. On the first path it stays Nothing.
    ''' </summary>
    Private virementDomestique As ClsVirementDomestique

    ''' <summary>
    ''' The designer's container, which Dispose releases when it is not Nothing.
    ''' </summary>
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
    Friend WithEvents gbxVirement As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum

    ' Constructeur à utiliser si le formulaire doit s'ouvrir directement sur la modification d'un enregistrement (depuis la recapitulation) ou s'il s'ouvre directement en création


    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdBenef As Int32 = -1)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Both optional parameters are ByRef but are never assigned here, so the caller's
        ' variables keep their values. In modification mode the id comes from
        ' General.gintIdElementSelectionne, so that value must be set before the form is
        ' constructed, and IdBenef is ignored.
        If blnModif = True Then
            intIdVir = General.gintIdElementSelectionne

        Else
            ' Example: New(False, 12) gives intIdBenefPreremplissage = 12 while intIdVir stays -1.
            ' A plain New() keeps both at -1, because IdBenef defaults to -1.
            intIdBenefPreremplissage = IdBenef

        End If


        Me.Icon = General.IconeSuiteEntreprise

        ' This runs after InitializeComponent, so the controls already exist when the form is
        ' passed in.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    ' Constructeur à utiliser si le formulaire se charge dans du code avec des données existantes
    ' Il est appelé Constructeur surchargé.

    Public Sub New(ByVal pvirementDomestique As ClsVirementDomestique)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        ' This repeats the field's default so the object-based path never carries a prefill id.
        ' intIdVir also stays -1 on this path.
        intIdBenefPreremplissage = -1

        virementDomestique = pvirementDomestique

        Me.Icon = General.IconeSuiteEntreprise

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    'Clause Dispose ajoutée par le concepteur
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. MyBase.Dispose is called in
        ' every case so the base form can clean up its own resources.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
