' Sets up a form for entering or editing a beneficiary with an account and a group, with WinForms
' layout fields and a grid for other groups. The constructor builds the controls and takes the
' group name from the current search selection. In edit mode it also reads the beneficiary and
' account identifiers from the row selected in DataGrid1, and can keep a bank identifier passed in
' by the caller. It then sets the shared icon and applies translated texts. Dispose releases the
' designer component container before the base form.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    ''' <summary>
    ''' Starts at -1, the same value the constructor uses below to mean that no identifier was
    ''' supplied.
    ''' </summary>
    Private intDodCodeSelectionne As Integer = -1
    Private listeDomiciliations As List(Of String)
    Private blnIsModif As Boolean = False

    'déclaration des recordsets
    Private objTableCodesBenef As New DataTable
    Private objTableCodesPays As New DataTable
    Private objTableCodesBanques As New DataTable
    Private objTableCodesPaysBanque As New DataTable
    Private objTableBeneficiaire As New DataTable
    Private objTableTemp As New DataTable
    Private objTableGroupesCompteSelectionne As New DataTable
    Private objTableCopieGroupe As New DataTable

    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False
    Private blnNouveau As Boolean = False

    ''' <summary>
    ''' Seventeen slots, with indexes 12, 15 and 16 starting as "0" and all others empty.
    ''' </summary>
    Private donnees() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "0", "0"}

    ''' <summary>
    ''' Starts with exactly the same contents as donnees, so the two arrays hold equal values when
    ''' the form is built.
    ''' </summary>
    Private donneesBase() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "0", "0"}

    Private intIdBenef As Integer = -1
    Private intIdBanque As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanqueTampon As Integer = -1
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True
    Private blnModifAutorisee As Boolean = True
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Private strGroupe As String = ""
    Private blnPoserQuestion As Boolean = True

    ''' <summary>
    ''' Starts at 0, which matches none of the three constants 2, 4 and 8 below.
    ''' </summary>
    Private intEtatAffichageGroupes As Integer = 0
    Private AUTRES_GROUPES_DETAILLE As Integer = 2
    Private AUTRES_GROUPES_REDUIT As Integer = 4
    Private AUCUN_AUTRE_GROUPE As Integer = 8
    ''' <summary>
    ''' Initial pixel heights for the form and its group panels.
    ''' </summary>
    Private intHauteurFormLocale As Integer = 760
    Private intHauteurGbxGroupLocale As Integer = 230
    Private intHauteurGbxReference As Integer = 204

    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit

    Private blnEditionManuelleDom As Boolean = False
    Private intHauteurPanelControl1 As Integer = 614

    ''' <summary>
    ''' Only the two identifiers and blnIsModif depend on the arguments; every other field keeps its
    ''' declared default.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional intIdBanque1 As Integer = -1)
        MyBase.New()

        'appel requis pour le concepteur
        InitializeComponent()

        ' The first element of the search selection becomes the group name; with no selection
        ' strGroupe stays "".
        Dim objSelectedRecherche As Object() = RechercheRecupererElementRecherche()
        If Not objSelectedRecherche Is Nothing Then
            strGroupe = CType(objSelectedRecherche(0), String)
        End If

        ' While language administration is in progress the group box is left unfilled, so
        ' translated texts are not mixed with data.
        If Not TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            txtGroupe.Text = strGroupe
        End If


        ' Edit mode needs a selected row in DataGrid1 whose ID_BENEF and DOB_CODE convert to
        ' Integer, since CType is applied to both.
        If blnModif Then
            Dim objView As DevExpress.XtraGrid.Views.Grid.GridView
            objView = DataGrid1.DatagridRecupererView()
            Dim objRow As DataRow
            objRow = DataGrid1.DataGridRecupererLigneSelectionnee(objView)
            intIdBenef = CType(objRow.Item("ID_BENEF"), Integer)
            intIdCompte = CType(objRow.Item("DOB_CODE"), Integer)
            ' A caller passing -1, or leaving the argument out, leaves intIdBanqueTampon at its
            ' default of -1.
            If Not intIdBanque1 = -1 Then
                intIdBanqueTampon = intIdBanque1
            End If
        End If

        ' Recorded only after the row has been read, so the edit flag is set only once both
        ' identifiers are loaded.
        blnIsModif = blnModif

        'permet d'afficher la même icone sur toutes les forms
        Me.Icon = General.IconeSuiteEntreprise
        'charge les textes traduits
        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, Control))
    End Sub

    'Windows Form Designer generated code
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call; the base form is disposed in
        ' both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls declared WithEvents so that handlers can attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlAutreGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAutreGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAutreBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxRepere As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colAutreBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_RI As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DataSet and DataTable whose four columns line up with the four grid columns declared
    ''' above.
    ''' </summary>
    Friend WithEvents DataSetAutreGroupe As DataSet
    Friend WithEvents DataTableAutreGroupe As DataTable
    Friend WithEvents AutreBENEF_REPERE As DataColumn
    Friend WithEvents AutreBENEF_MONTANT As DataColumn
    Friend WithEvents AutreBENEF_REF_ID As DataColumn
    Friend WithEvents AutreBENEF_RI As DataColumn
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl

End Class
