' Declares the fields for one part of a DevExpress form. The form has a two-page tab control and a
' mandate grid. That grid displays an in-memory table whose columns match the grid's columns.
' Buttons and a bar manager with menu items sit around the grid. The part also declares a public
' validation event, two private flags, two grouping constants and a list of strings. No method is
' declared here, so the order of work and the data flow are defined by the class's other parts.
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"
    ''' <summary>
    ''' Being public, code that holds the form can subscribe to it. The handler signature comes from
    ''' the InvalidUserEntryEventHandler delegate.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    ''' <summary>
    ''' Starts as False, the Boolean default, until something assigns it.
    ''' </summary>
    Private blnEditionManuelleDom As Boolean

    ''' <summary>
    ''' Also starts as False, so it has no effect until something sets it to True.
    ''' </summary>
    Private blnActiverEventCboLeave As Boolean
    ''' <summary>
    ''' As Const values, 10 and 20 are copied into every use site. The two values must stay distinct
    ''' so the two groupings can be told apart.
    ''' </summary>
    Private Const GROUPE_DETAIL As Integer = 10 ' Group du grid de mandat avec Ref Mandat
    Private Const GROUPE_DEFAUT As Integer = 20 ' Group par défaut du grid de mandat 
    ''' <summary>
    ''' Declared without New, so it stays Nothing until a list is assigned. Adding to it before then
    ''' would throw.
    ''' </summary>
    Private listeDomiciliations As List(Of String)
#End Region

    ''' <summary>
    ''' Holds the two pages declared next.
    ''' </summary>
    Friend WithEvents xtcDestinataire As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpDestinataire As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtpDestinataireOptions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gbxMandats As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Draws its rows through GridViewMandat. Each col-prefixed column pairs with the DataColumn of
    ''' the same suffix in DataTableMandat, for example colMANDAT_REF with MANDAT_REF.
    ''' </summary>
    Friend WithEvents GridControlMandat As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMandat As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMANDAT_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are shared editor definitions. A grid column edits its cells with the one
    ''' assigned to it.
    ''' </summary>
    Friend WithEvents ricbMANDAT_TYPE As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riteMANDAT_REF As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colMANDAT_DATE_SIGN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rideMANDAT_DATE_SIGN As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colEDITION_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbEDITION_MANDAT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents btnDissocierMandat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAssocierMandat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelSeparComptesMandats As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Holds DataTableMandat, whose DataColumns below give the grid its columns, ID_MANDAT among
    ''' them.
    ''' </summary>
    Friend WithEvents DataSetMandat As System.Data.DataSet
    Friend WithEvents DataTableMandat As System.Data.DataTable
    Friend WithEvents MANDAT_TYPE As System.Data.DataColumn
    Friend WithEvents MANDAT_REF As System.Data.DataColumn
    Friend WithEvents MANDAT_DATE_SIGN As System.Data.DataColumn
    Friend WithEvents EDITION_MANDAT As System.Data.DataColumn
    Friend WithEvents colID_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ID_MANDAT As System.Data.DataColumn
    Friend WithEvents PanelSepardestinataireUltimate As System.Windows.Forms.Panel
    Friend WithEvents colGridViewGroupeMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RICB_GridViewGroupe_Mandat As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colGridViewGroupeMANDAT_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The _DataTableGroupe suffix keeps these apart from the same-named columns of
    ''' DataTableMandat.
    ''' </summary>
    Friend WithEvents MANDAT_TYPE_DataTableGroupe As DataColumn
    Friend WithEvents MANDAT_REF_DataTableGroupe As DataColumn
    Friend WithEvents ID_MANDAT_DataTableGroupe As DataColumn
    Friend WithEvents colMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MANDAT_ICS As System.Data.DataColumn
    Friend WithEvents ricbMANDAT_ICS As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnHistorique As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNomBanque As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The four dock controls are the areas where BarManagerAjouterParametreTest can place its
    ''' bars.
    ''' </summary>
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManagerAjouterParametreTest As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' These bar button items are the menu entries the bar manager owns.
    ''' </summary>
    Friend WithEvents BarButtonEditerMandatVide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonEditerMandatAvecCoordonneesCreancier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DropDownButtonAjouterParametre As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents barButtonAvecCoordonneesDebiteur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonComplet As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Two image lists give the same icons at a large size and a small size.
    ''' </summary>
    Friend WithEvents ImageCollectionIconLarge As System.Windows.Forms.ImageList
    Friend WithEvents ImageCollectionIconSmall As System.Windows.Forms.ImageList
    ''' <summary>
    ''' This is the usual Windows Forms designer container for components that are disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents RITE_GridViewGroupe_Montant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITE_GridViewGroupe_CFONB As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Adds scroll bars when its content is larger than its visible area.
    ''' </summary>
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
