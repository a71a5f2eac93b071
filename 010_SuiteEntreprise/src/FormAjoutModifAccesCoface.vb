' Holds the state and construction of a DevExpress form for creating or modifying a company's
' access to Ellisphere, as its window title says. The constructor builds the controls first. It
' then records the company id, root URL and product name passed by the caller, sets the icon and
' title, and hands the finished form to GeneralRechercherControlATraduire. The tables, ids,
' strings and flags are form-wide state with fixed starting values. Dispose frees the designer's
' component container before the base form releases its own resources.
Imports Microsoft.VisualBasic
Imports TurboDll
Imports ClassImpression

Partial Public Class FormAjoutModifAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm

#Region "--------Déclaration des variables"

    ''' <summary>
    ''' Each table is created empty with the form, so code reading it before it is filled finds zero
    ''' rows rather than Nothing.
    ''' </summary>
    Private objTableCoface As New DataTable
    Private objTableTemp As New DataTable
    Private objTableSoc As New DataTable

    'values
    Private intIdSociete As Integer = -1
    ''' <summary>
    ''' Both ids start at -1; the constructor replaces intIdSociete with the caller's value, while
    ''' intIdCoface keeps -1 unless other code assigns it.
    ''' </summary>
    Private intIdCoface As Integer = -1

    'strings
    Private strURLRacineCoface As String = ""
    ''' <summary>
    ''' The root URL and product name start as empty strings and are overwritten by the
    ''' constructor's arguments.
    ''' </summary>
    Private strNomProduitCoface As String = ""

    'array
    Private dblEncoursActuel() As Double

    'Data pour enregistrements
    Private strMdp As String = Nothing
    ''' <summary>
    ''' Unlike the strings above, these start as Nothing, so code reading them must handle Nothing
    ''' as well as text.
    ''' </summary>
    Private strNumContrat As String = Nothing
    Private strNumClient As String = Nothing

    'flags
    Private blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' All three flags start False when the form is created.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventChanged As Boolean = False
#End Region

#Region "--------Contrôles"

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnTesterCI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxAcces As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblMDP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosLogin As ControlUtil.ComboAlphaNum
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxGestionRisque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkActiverGestionRisque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TrackBar1 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TrackBar2 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TrackBar3 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBar4 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBar5 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumContrat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumContrat As DevExpress.XtraEditors.TextEdit
#End Region

#Region "--------Méthodes Coface------------"

#End Region

#Region "--------Evènements Coface------------"

    ''' <summary>
    ''' The parameters are only stored in fields here; no value is checked, so an id or URL arrives
    ''' exactly as given.
    ''' </summary>
    Sub New(ByVal IdSoc As Integer, ByVal strURLRacine As String, ByVal strNomProduit As String)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        ' These assignments come after InitializeComponent, so the fields hold the caller's values
        ' only once the controls exist.
        intIdSociete = IdSoc
        strURLRacineCoface = strURLRacine
        strNomProduitCoface = strNomProduit
        ' The title uses TurboDLL.General.gstrNomProduit, not the strNomProduit argument, so the
        ' two names can differ.
        Me.Text = TurboDLL.General.gstrNomProduit & " : Création / Modification d'accès à Ellisphere"
        ' Called last, so the form passed in already has all its controls and its final title.
        GeneralRechercherControlATraduire(Me)
    End Sub

#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips components.Dispose when disposing is False or when no container was
        ' created, avoiding a call on Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
