' Constructor and disposal for a direct-debit entry form. The constructor builds the designer
' controls only when language administration is not running, and stores the B2B flag. It then
' keeps either the shared selected-element id (edit mode) or a prefill recipient id (new mode).
' Finally it applies the translated account label and shows or hides the ultimate-debtor panel,
' shrinking the recipient panels when that panel is hidden. The fields declared here (ids
' defaulting to -1, flags, the twenty-slot data arrays) hold state shared with the rest of the
' partial class.
Imports SuiteEntreprise.Services
Imports ControlUtil
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Color
Imports VB = Microsoft.VisualBasic
Imports Control_Utilitaire
Imports DevExpress.Utils

Partial Public Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Code généré par le Concepteur Windows Form "


    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    Dim objTableCodesDest As New DataTable
    Dim objTableCodesBanques As New DataTable
    Dim objTableCodesPays As New DataTable
    Dim objTableCodesPaysBanque As New DataTable
    Dim objTableCodesUltimateDebtor As New DataTable
    Dim couleurVerr As Color = Color.Yellow
    Dim objTableDESTINATAIRE As New DataTable
    Dim objTableTemp As New DataTable


    Dim blnActiverEventCboLeave As Boolean = False
    Dim blnActiverEventCboSelectChanged As Boolean = False
    Dim blnIsB2b As Boolean = False

    ''' <summary>
    ''' Twenty string slots, initialised identically in both arrays: slots 12, 17 and 18 hold "0",
    ''' slot 16 holds "False", and every other slot is empty.
    ''' </summary>
    Dim donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "False", "0", "0", ""}
    Dim donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "False", "0", "0", ""}

    ''' <summary>
    ''' -1 is the no-id value, the same default the constructor uses for idDestPreremplissage.
    ''' </summary>
    Dim intIdVir As Integer = -1
    Dim intIdDest As Integer = -1
    Dim intIdCompte As Integer = -1
    Dim intIdBanque As Integer = -1
    Dim intIdDestPreremplissage As Integer = -1
    Dim blnNouveau As Boolean = False
    Dim blnModifAutorisee As Boolean = True
    Dim blnActionChkFiltre As Boolean = True
    Dim blnAjouterDestASocieteSelectionnee As Boolean = False
    Dim blnPoserQuestion As Boolean = True
    Dim strLibelleBanqueInitial As String = ""
    Dim blnMajBanque As Boolean = True
    Dim strListePaysUE As String = ""
    Dim gstrAncienBIC As String = ""
    Dim gstrAncienIBAN As String = ""
    Dim gblnpremierupdatebanque As Boolean = True

    Dim virementDomestique As ClsVirementDomestique
    Dim virementEuropeen As ClsVirementEUR
    Dim virementInternational As ClsVirementINT

    Friend WithEvents LookUpEditEtatMandat As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditMandat As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblNomServeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetMandat As System.Data.DataSet
    Friend WithEvents DataTableMandat As System.Data.DataTable
    Friend WithEvents colMANDAT_REF As System.Data.DataColumn
    Friend WithEvents colMANDAT_TYPE As System.Data.DataColumn
    Friend WithEvents colID_MANDAT As System.Data.DataColumn
    Friend WithEvents colMANDAT_DATE_SIGN As System.Data.DataColumn
    Friend WithEvents DataTableEtatMandat As System.Data.DataTable
    Friend WithEvents colDD_ETAT_MANDAT As System.Data.DataColumn
    Friend WithEvents colMIGRATION As System.Data.DataColumn
    Friend WithEvents colMIGRATION_EFFECTUEE As System.Data.DataColumn
    Friend WithEvents colETAT_MANDAT As System.Data.DataColumn
    Friend WithEvents colDD_ETAT_MANDAT_LIBELLE As System.Data.DataColumn
    Friend WithEvents colMANDAT_TERMINE As System.Data.DataColumn
    Friend WithEvents colMANDAT_ICS As System.Data.DataColumn
    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit

    Dim virementSEPA As ClsVirementSEPA

    'Declaration de la variable Container requise par le Concepteur de Windows Form.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Optional ByRef arguments are only read here and never assigned, so callers see no change
    ''' to the variables they pass.
    ''' </summary>
    Public Sub New(ByVal blnIsB2BPP As Boolean, Optional ByRef blnModif As Boolean = False, Optional ByRef idDestPreremplissage As Integer = -1)
        MyBase.New()

        'Cet appel est requis par le Concepteur de Windows Form.
        If TurboDLL.General.gblnAdministrationDesLanguesEnCours = False Then
            InitializeComponent()
        End If

        blnIsB2b = blnIsB2BPP


        'Add any initialization after the InitializeComponent() call

        If blnModif = True Then
            ' Edit mode reads the id from the shared General selection instead of from a
            ' parameter, so the caller must set that selection before constructing the form.
            intIdVir = General.gintIdElementSelectionne
        Else
            ' The prefill id is kept only for a new entry; in edit mode intIdDestPreremplissage
            ' stays -1.
            intIdDestPreremplissage = idDestPreremplissage
        End If

        Me.Icon = General.IconeSuiteEntreprise
        'FONCTIONNE EN LIEN AVEC LE SCRIPT: TURBODLL.Script traduire.vbs
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        ' This uses the same guard as InitializeComponent. When language administration is
        ' running, the designer controls were never created, so touching lblCompte would fail on a
        ' Nothing reference.
        If TurboDLL.General.gblnAdministrationDesLanguesEnCours = False Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")

        End If

        If TurboDLL.General.gblnAdministrationDesLanguesEnCours = False Then
            ' Only a value of exactly 1 shows the ultimate-debtor panel; any other value hides it.
            If General.gintUltimate = 1 Then
                pnlUltimate.Visible = True
            Else
                pnlUltimate.Visible = False
                ' Only the height changes, and both recipient panels lose the hidden panel's
                ' height so no empty gap is left. For example, a 400-pixel panel with an 80-pixel
                ' pnlUltimate becomes 320 pixels.
                pnlDESTINATAIRE.Size = New System.Drawing.Size(pnlDESTINATAIRE.Size.Width, pnlDESTINATAIRE.Size.Height - pnlUltimate.Height)
                PanelControlDESTINATAIRE1.Size = New System.Drawing.Size(PanelControlDESTINATAIRE1.Size.Width, PanelControlDESTINATAIRE1.Size.Height - pnlUltimate.Height)
            End If
        End If


    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer components are released only on an explicit dispose, not during
        ' finalization. The base Dispose is always called so the form's own resources are freed in
        ' both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl

#End Region


End Class
