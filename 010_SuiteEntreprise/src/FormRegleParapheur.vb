' Declares the fields of a DevExpress form partial class. The first group is private strings
' holding the current selections, plus a DataTable for results. The rest are WithEvents references
' to lookup editors, in-memory DataTables with their columns, grids with combo-box cell editors, a
' three-page tab control, a list box and buttons. Because every control and component field is
' WithEvents, handlers elsewhere in the class can attach to them with Handles clauses, and
' reassigning a field moves those handlers to the new instance. None of the fields is initialized
' here, so each holds Nothing until it is assigned.
#Region " Imports "

Imports System.Data.OleDb
Imports ComponentFactory.Krypton.Toolkit

#End Region

Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables..."

    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string, so any read before assignment must
    ''' allow for Nothing.
    ''' </summary>
    Private _strPlafondSignatureEnCours As String

    Private _strSociete As String
    Private _strCompte As String
    Private _strProfil As String
    Private _strOperation As String
    Private _strModeSign As String

    ''' <summary>
    ''' At class level, Dim gives Private access, the same scope as the underscore-prefixed fields
    ''' above.
    ''' </summary>
    Dim P2P_Profil1_Selectionne As String
    Dim P2P_Profil2_Selectionne As String

    'Propriétés à destination de la base de données de société
    Dim strRequeteSQL As String
    ''' <summary>
    ''' Unlike the DataTable fields below, this one is not declared WithEvents, so its table events
    ''' cannot be bound with Handles clauses.
    ''' </summary>
    Dim DTResult As DataTable

#End Region

#Region " Propriétés "

    ''' <summary>
    ''' Friend access makes these editors reachable from any code in the same assembly, not only
    ''' from this form.
    ''' </summary>
    Friend WithEvents lueOperation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueSociete As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueCompte As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' These DataTable and DataColumn fields are non-visual components, and WithEvents lets their
    ''' row and column events be handled declaratively.
    ''' </summary>
    Friend WithEvents DataTableCompte As System.Data.DataTable
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE As System.Data.DataColumn

    Friend WithEvents DataTableSociete As System.Data.DataTable
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents SOC_NOM As System.Data.DataColumn

    Friend WithEvents LIBELLE As System.Data.DataColumn
    Friend WithEvents EXTENSION As System.Data.DataColumn
    Friend WithEvents DataTableOperation As System.Data.DataTable
    Friend WithEvents txtMontant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckeMontantDoubleSignature As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGeneral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' This tab control holds the three pages declared on the next lines.
    ''' </summary>
    Friend WithEvents XTCModeSignature As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PANIER As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents COLLEGE As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents P2P As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCProfilsSignataires As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SupprimerDuGroupeA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvCollegeB As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCollegeBProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCollegeBPlafond As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemComboBox is an editor template that grid columns use for in-place cell
    ''' editing, and one template can serve several columns.
    ''' </summary>
    Friend WithEvents ricbCollegeBPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcCollegeA As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCollegeA As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCollegeAProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCollegeAPlafond As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbCollegeAPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcPanier As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPanier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPanierProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPanierMontant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbPanierPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colPlafond2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PLAFOND As System.Data.DataColumn
    Friend WithEvents PLAFOND_A As System.Data.DataColumn
    Friend WithEvents PLAFOND_B As System.Data.DataColumn
    Friend WithEvents PLAFOND_PANIER As System.Data.DataColumn
    Friend WithEvents RICPlafondSS As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ricbP2PPlafond As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

#End Region

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields fall in the designer region, so the designer rewrites their declarations when
    ''' the form layout is edited.
    ''' </summary>
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This is a standard Windows Forms PictureBox, unlike the DevExpress controls around it.
    ''' </summary>
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
#End Region

End Class
