' Declares, as one part of a partial DevExpress XtraForm class, the controls and data columns of a
' server editing window, along with an array holding each tab's initial values so edits can be
' detected before the window closes. Because the fields are declared WithEvents, handlers
' elsewhere in the class can attach to them through Handles clauses, and assigning a new object to
' a field moves those handlers to that object. The grid column fields carry names that echo the
' System.Data.DataColumn fields declared at the end of the class. Three tab pages are declared
' under the XtraTabControlEbics name. The TurboDLL import lets that namespace's members be used
' unqualified.
Imports TurboDLL



Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

    ' Sauvegarde des données initiales de tous les onglets dans un tableau pour le contrôle 
    ' de modifications avant de quitter la fenêtre
    Private strTabDonneesInitialesForm() As String

    ' Code identifiant le serveur actuel

    ' Code identifiant le profil actuel sélectionné dans la grille Profil

    ' Permet de savoir si le fichier de paramètre est nouveau (ajout dans la table paramètre) ou non (modif dans la table paramètre)

    ' Permet de savoir s'il faut afficher un message à l'utilisateur de sauvegarder ou non d'une fenêtre à l'autre

    ' Initialisation du RowHandle de la gridview des correspondances pour 
    ' conserver la ligne sélectionnée après l'ajout ou la modif d'une ligne

    ' Hauteur originelle de la fenêtre

    ' Hauteur initiale du panel d'informations supplémentaires

    Friend WithEvents GridControlServEbicsProfil As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Grid view for the profile grid; the col fields that follow hold its column objects, and the
    ''' order they are declared in sets nothing about display order.
    ''' </summary>
    Friend WithEvents GridViewServEbicsProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_PROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM_PROFIL_SE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that grid columns can reference, so a single item
    ''' can govern how many cells are drawn or edited.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBoxProfil As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colNOM_PROFIL_EBICS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTNERID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSERID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCERT_AUTH_CONFIG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCERT_ENCR_CONFIG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCERT_SIGN_CONFIG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMOT_DE_PASSE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAUTHENTIFICATIONVERSION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colENCRYPTIONVERSION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSIGNATUREVERSION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHIA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPRINTER As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The printer column has both a picture edit and an image edit repository item, and
    ''' ImageCollectionPrinter further down holds images; which of them a column uses is set where
    ''' the columns are configured, not here.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEditPrinter As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemImageEditPrinter As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents PanelEbics As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButtonVersionServeur As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' These text boxes use the ControlUtil.TextboxAlphaNum type rather than a DevExpress editor,
    ''' so their input behaviour comes from that control library.
    ''' </summary>
    Friend WithEvents txtEbicsURL As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtEbicsHEV As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtEbicsHPB As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' Krypton Toolkit combo boxes sit beside the DevExpress ComboBoxEdit cboType, so code reading
    ''' selections must use each library's own API.
    ''' </summary>
    Friend WithEvents cboEbicsVersionServeur As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEbicsHostID As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboEbicsPays As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTPAucun As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNomServeur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomServeur As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumCodeBanque As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents gbxGeneral As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlCorrespondance As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCorrespondance As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTypeFichierClair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFileFormat As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Lookup editor template for the file format column of the correspondence grid, letting a cell
    ''' show a value picked from a list.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEditFileFormat As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnTypeFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabControlEbics As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageEbicsServer As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageEbicsTableCorrespondance As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPageEbicsOptions As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Check edits on the options page; their checked state counts as form data and would take part
    ''' in the initial value comparison like other fields.
    ''' </summary>
    Friend WithEvents CheckEditTS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditReception As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblVersion1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Container the Windows Forms designer uses so that non-visual components are disposed along
    ''' with the form; the declaration alone creates nothing, and the field stays Nothing until
    ''' assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' PRINTER and the three CERT_*_CONFIG_NEW fields are DataColumn objects rather than grid
    ''' columns, so they belong to a DataTable's schema and not to the visible grid.
    ''' </summary>
    Friend WithEvents PRINTER As System.Data.DataColumn
    Friend WithEvents CERT_AUTH_CONFIG_NEW As System.Data.DataColumn
    Friend WithEvents CERT_ENCR_CONFIG_NEW As System.Data.DataColumn
    Friend WithEvents CERT_SIGN_CONFIG_NEW As System.Data.DataColumn
    Friend WithEvents ImageCollectionPrinter As DevExpress.Utils.ImageCollection
    ''' <summary>
    ''' Profile data columns whose names match the grid column fields such as colID_PROFIL and
    ''' colPARTNERID, which is how a grid column can bind to a DataTable field through its field
    ''' name.
    ''' </summary>
    Friend WithEvents ID_PROFIL As System.Data.DataColumn
    Friend WithEvents ID_SERVEUR As System.Data.DataColumn
    Friend WithEvents NOM_PROFIL_SE As System.Data.DataColumn
    Friend WithEvents NOM_PROFIL_EBICS As System.Data.DataColumn
    Friend WithEvents PARTNERID As System.Data.DataColumn
    Friend WithEvents USERID As System.Data.DataColumn
End Class
