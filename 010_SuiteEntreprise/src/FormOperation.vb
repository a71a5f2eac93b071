' Declares the fields of a partial DevExpress XtraForm and no methods: private strings, two Date
' values and four DataTable references for the form's own state, followed by WithEvents fields for
' tab controls, tab pages, lookup, date and time editors, grids, buttons and in-memory DataSet,
' DataTable and DataColumn objects. Because every member here is a field, the code imposes no call
' order. Each reference field is Nothing and each Date is Date.MinValue until assigned. WithEvents
' lets Handles clauses in this class attach to those objects' events, and reassigning such a field
' moves the handlers to the new object.
Imports System.windows.Forms
Imports TurboDLL
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    'Diverses variables concernant la ligne s闯lectionn闯e
    Private strForm As String

    'DataTable des lignes "Operation", "OpeEtebac" et "OpeEbics"
    Private dataTableOperation As DataTable
    Private dataTableOpeEtebac As DataTable
    Private dataTableOpeEbics As DataTable
    ''' <summary>
    ''' Has the same type and starting value (Nothing) as the three tables above, so any member
    ''' access before a DataTable is assigned throws NullReferenceException.
    ''' </summary>
    Private dataTableOpeSWIFTNet As DataTable
    'Variables concernant le Serveur
    Private strTypeOperation As String


    ''' <summary>
    ''' These four strings start as Nothing. In VB an unassigned String compares equal to an empty
    ''' string with =, yet calling a member such as Length on it throws NullReferenceException.
    ''' </summary>
    Private strAncienneOperation As String
    Private strFileFormat As String
    Private strOperation As String
    Private strStrSensOperation As String

    ''' <summary>
    ''' Typed Date despite the str prefix, so these two hold DateTime values and start at
    ''' Date.MinValue rather than Nothing. A test for an unset value therefore has to compare
    ''' against Date.MinValue, not Nothing or an empty string.
    ''' </summary>
    Private strDateDebutAvant As Date
    Private strDateFinAvant As Date

#Region " Windows Form Designer generated code "

    Friend WithEvents CODE_BANQUE As System.Data.DataColumn
    Friend WithEvents XTCOperation As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPAucun As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPETEBAC3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPEBICS As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPFTP As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPSWIFTNet As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTCEBICSPays As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPFrance As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XTPAllemagne As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSWIFTNetRequestType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblFileInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPSWIFTNetGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtSWIFTNetFileInfo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GCSWIFTNetParametresComplementaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVSWIFTNetParametresComplementaires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GCType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GCValeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SNDescription As System.Data.DataColumn
    Friend WithEvents SNFileName As System.Data.DataColumn
    Friend WithEvents DataTableRequestType As System.Data.DataTable
    Friend WithEvents DataSetRequestType As System.Data.DataSet
    Friend WithEvents DataSetSWIFTNetParametresComplementaires As System.Data.DataSet
    Friend WithEvents DataTableSWIFTNetParametresComplementaires As System.Data.DataTable
    Friend WithEvents Type As System.Data.DataColumn
    Friend WithEvents Valeur As System.Data.DataColumn
    Friend WithEvents chkSWIFTNetDecoupage As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Typed as ControlUtil.ComboAlphaNum rather than a DevExpress editor, so its members and
    ''' events come from that library.
    ''' </summary>
    Friend WithEvents cboSWIFTNetTailleOperation As ControlUtil.ComboAlphaNum
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonAjoutParametreABlanc As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Private and declared without WithEvents, unlike the fields around it, so no Handles clause
    ''' can bind to this container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PopupControlContainerAjouterUnParametre As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents LabelControlDateDeFin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlDateDeDebut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditDateDeFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditDateDeDebut As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonAjouterPlageDeDate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonAjouterParametreTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboEbicsFranceFileFormat As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataSetFileFormat As System.Data.DataSet
    Friend WithEvents DataTableFileFormat As System.Data.DataTable
    Friend WithEvents FileName As System.Data.DataColumn
    Friend WithEvents Description As System.Data.DataColumn
    Friend WithEvents PanelControlEbics As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControlParameters As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewParameters As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colOPERATION_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOPERATION_VALUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ID_SERVEUR As System.Data.DataColumn
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PAYS As System.Data.DataColumn
    Friend WithEvents TimeEditStart As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents TimeEditEnd As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlDateRetour As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboSensOperation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataSetTransfert As System.Data.DataSet
    Friend WithEvents DataTableTransfert As System.Data.DataTable
    Friend WithEvents SENS_TRANSFERT As System.Data.DataColumn
    Friend WithEvents DISPLAY_MEMBER As System.Data.DataColumn
    ''' <summary>
    ''' Like every WithEvents field in this region, it stays Nothing until assigned, and its events
    ''' reach Handles methods only while it holds an object.
    ''' </summary>
    Friend WithEvents ORDER_TYPE As System.Data.DataColumn

#End Region

End Class
