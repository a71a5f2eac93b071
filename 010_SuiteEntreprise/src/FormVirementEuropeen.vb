' Declares a European transfer form as a partial class, holding its working state and two
' constructors; the rest of the class sits in other partial files. One constructor chooses between
' edit mode and beneficiary prefill, and the other receives a ready ClsVirementEUR object. Each
' constructor calls InitializeComponent before touching the form, then sets the shared icon and
' passes the form to GeneralRechercherControlATraduire. The data tables, id fields and flags start
' empty or at defaults and are shared by the members of the partial class.
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports TurboDLL
Imports devExpress.XtraEditors.DXErrorProvider

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler
    Private objTableCodesBenef As New DataTable
    Private objTableCodesBanques As New DataTable
    Private objTableCodesPaysBanque As New DataTable
    Private couleurVerr As Color = Color.Yellow
    Private objTableBeneficiaire As New DataTable
    Private objTableTemp As New DataTable
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False

    ''' <summary>
    ''' Both arrays hold 26 entries; the last is the Boolean False, which VB stores as its string
    ''' form "False" in a String array.
    ''' </summary>
    Private donnees As String() = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", False}
    ''' <summary>
    ''' Differs from donnees only at index 16, which starts as "0" instead of an empty string.
    ''' </summary>
    Private donneesBase As String() = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "", "", "", "", "", False}

    ''' <summary>
    ''' All four ids start at -1; the first constructor replaces intIdVir only in modification mode.
    ''' </summary>
    Private intIdVir As Integer = -1
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanque As Integer = -1
    Private blnAfficherMessageCodeEco As Boolean = True
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnActionChkFiltre As Boolean = True
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True
    ''' <summary>
    ''' Set only by the first constructor when not in modification mode; the second constructor
    ''' resets it to -1.
    ''' </summary>
    Private intIdBenefPreremplissage As Integer = -1

    Private virementEuropeen As ClsVirementEUR

    ''' <summary>
    ''' When blnModif is True, the transfer id comes from General.gintIdElementSelectionne and
    ''' IdBenef is ignored. Otherwise IdBenef becomes the prefill id. Neither ByRef argument is
    ''' written back here.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdBenef As Integer = -1)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        If blnModif = True Then
            intIdVir = General.gintIdElementSelectionne
        Else
            intIdBenefPreremplissage = IdBenef
        End If
        Me.Icon = General.IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Keeps a reference to the given object and leaves intIdVir at -1.
    ''' </summary>
    Public Sub New(ByVal pvirementEuropeen As ClsVirementEUR)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        intIdBenefPreremplissage = -1
        virementEuropeen = pvirementEuropeen
        Me.Icon = General.IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
    End Sub

    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBeneficiaire2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Releases the components container only when disposing is True, then always lets the base
    ''' form dispose itself.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
#End Region

End Class
