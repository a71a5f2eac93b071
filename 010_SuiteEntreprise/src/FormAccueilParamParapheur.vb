' Declares the state of a DevExpress form: two data path strings, a signature mode string, a
' public query string with its result table, and a DataSet with one DataTable and a set of
' DataColumn fields. The rest are the form's controls: a tab control with four pages, several
' grids with their views and columns, combo-box and check-box repository items, check boxes,
' buttons, labels and panels. Every control and data object is declared WithEvents, so any method
' with a Handles clause on one of them is hooked up when the field is assigned and unhooked when
' the field is replaced or cleared.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports System.Resources
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormAccueilParamParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both data path fields are Strings and so start as Nothing in Visual Basic; any code that
    ''' reads them before they are assigned must allow for Nothing rather than an empty string.
    ''' </summary>
    Private _strCheminDonneesEnCours As String
    Private _strCheminDonneesTampon As String

    ''' <summary>
    ''' The signature mode is kept as plain text, so any comparison against it is an ordinary string
    ''' comparison and the spelling must match exactly; like the other string fields it is Nothing
    ''' until assigned.
    ''' </summary>
    Private _strModeSignEnCours As String

    ''' <summary>
    ''' These two fields are Public, so code outside the form can set the query text and read the
    ''' result table directly; the form gets no notice when either one is changed from outside.
    ''' </summary>
    Public strRequeteSQL As String
    Public DTResult As DataTable

#Region "déclaration des composants"

    ''' <summary>
    ''' A DataColumn declared as a field is not part of a table until it is added to that table's
    ''' Columns collection, so each column below must be added before rows can hold values for it.
    ''' </summary>
    Friend WithEvents DataSetGrilleServices As System.Data.DataSet
    Friend WithEvents DataTableGrilleServices As System.Data.DataTable
    Friend WithEvents SOCIETE As System.Data.DataColumn
    Friend WithEvents COMPTE As System.Data.DataColumn
    Friend WithEvents PROFIL As System.Data.DataColumn
    Friend WithEvents OPERATION As System.Data.DataColumn
    Friend WithEvents MONTANT As System.Data.DataColumn
    Friend WithEvents CREATEUR_REGLE As System.Data.DataColumn
    Friend WithEvents MODIFICATEUR_REGLE As System.Data.DataColumn
    Friend WithEvents DATE_CREATION As System.Data.DataColumn
    Friend WithEvents DATE_MODIFICATION As System.Data.DataColumn
    Friend WithEvents ETAT As System.Data.DataColumn
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents NB_SIGNATAIRES_REQUIS As System.Data.DataColumn
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents ID_SERVICE As System.Data.DataColumn
    Friend WithEvents TYPE_OPERATION As System.Data.DataColumn
    Friend WithEvents MODE As System.Data.DataColumn
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Keeping each tab page in its own field lets code select a page by reference through
    ''' SelectedTabPage, and that reference stays valid if the pages are later reordered.
    ''' </summary>
    Friend WithEvents XTCModeSignature As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents COLLEGE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents P2P As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Vide As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlP2P As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewP2P As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' DevExpress repository items are editor templates that can be shared by several grid columns,
    ''' so changing one item's properties changes the editor in every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckedComboBoxEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents RepositoryItemRadioGroup2 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents colProfil1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProfil2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeCheminDonnees As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Each of these combo-box repository items is a separate template, so their item lists can
    ''' differ between grids even where the columns look alike.
    ''' </summary>
    Friend WithEvents RICPlafondDouble As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RICPlafondSimple As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnHabilitationFlux As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSuperSignataire As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' CheckEdits act as independent boxes by default; checking one unchecks another only when the
    ''' boxes share a RadioGroupIndex.
    ''' </summary>
    Friend WithEvents rbtEmpecherEnvoi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbtAutoriserEnvoi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbtPourTousLesFlux As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbtPourFluxAvecService As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colPlafond As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PANIER As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcPanier As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPanier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPanierProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPanierMontant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbPanierPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcCollegeB As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCollegeB As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCollegeBProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCollegeBPlafond As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbCollegeBPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcCollegeA As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCollegeA As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCollegeAProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCollegeAPlafond As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbCollegeAPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcPanierSuperSignataire As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPanierSuperSignataire As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colNomProfilSuperSignataire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlafondProfilSuperSignataire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RICPlafondSS As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMailSignataires_Specifique As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMailSignataires_ParDefaut As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParametrerMailSpecifique As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' This private table is a separate field from the public DTResult, so assigning one does not
    ''' change the other.
    ''' </summary>
    Private DataTableRecuperee As DataTable
    ''' <summary>
    ''' Under the usual WinForms pattern, this container holds the form's non-visual components so
    ''' that they are disposed along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChangementTab As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckeActiverParapheur As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Like the other grids, this one is split between a GridControl, which is the control itself,
    ''' and a GridView, which owns the columns, so colPROFIL belongs to GridViewProfil's column
    ''' collection.
    ''' </summary>
    Friend WithEvents GridControlProfil As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPROFIL As DevExpress.XtraGrid.Columns.GridColumn

#End Region

    End Class
