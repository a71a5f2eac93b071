' Declares, as module-level fields of DataGrid1, one DevExpress grid control, its grid view, the
' view's columns and several repository editors. Because a Module's members are shared, there is
' exactly one set of these objects for the whole application, not one per form. Being Friend
' WithEvents, the fields can be reached from anywhere in the assembly. Any procedure with a
' Handles clause naming one of these fields is attached to whatever instance the field holds, and
' is detached again when the field is reassigned. Nothing is created here, so each field stays
' Nothing until other code assigns it, and using a field earlier throws a NullReferenceException.
Imports TurboDLL.TurboFunction
Imports System.Data.SqlClient
Imports TurboDLL.TurboVariables
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports PresentationDataGrid.PresentationDataGrid
Imports SuiteEntreprise.FctImage
Imports SuiteEntreprise.FctImage.AHashtable
Imports SuiteEntreprise.TsbLayout
Imports SuiteEntreprise.FctImage.XTopDesktop
Imports SuiteEntreprise.DatatableFonction
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1
#Region "DECLARATIONS LOCALES"
    ''' <summary>
    ''' The grid control and its view are separate fields, and these declarations do not link them.
    ''' </summary>
    Friend WithEvents gcFrame2VirVirGroupes As DevExpress.XtraGrid.GridControl
#Region "GRIDVIEW"
    ''' <summary>
    ''' The column fields that follow are only declared here, and a column appears in a view only
    ''' once it is added to that view's Columns collection.
    ''' </summary>
    Friend WithEvents gvFrame2VirVirGroupes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirVirGroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item affects cell display or editing only once it is set as some column's
    ''' ColumnEdit.
    ''' </summary>
    Friend WithEvents RIICBVirVirGroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_CB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_CG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_CLERIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_CP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_VILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirVirGroupesFrame2GrilleVIR_MAIL As DevExpress.XtraGrid.Columns.GridColumn
#End Region
    ''' <summary>
    ''' These three text editors share the naming pattern of three of the column fields, but
    ''' declaring them does not attach any of them to a column.
    ''' </summary>
    Friend WithEvents RITEVirVirGroupesFrame2GrilleVIR_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITEVirVirGroupesFrame2GrilleVIR_LIBELLE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITEVirVirGroupesFrame2GrilleVIR_REF As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
#End Region
End Module
