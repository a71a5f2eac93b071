' Holds module-level references to one DevExpress grid control, its grid view, its columns and an
' image combo box editor, so any code in the DataGrid1 module or elsewhere in the assembly can
' reach them. Because the fields live in a Module they are shared, meaning there is a single copy
' of each for the whole program and no per-instance state.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository


Partial Module DataGrid1

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whatever object is stored here, and assigning a new
    ''' object moves those handlers to it. Until an object is assigned the field is Nothing, so
    ''' touching its members first raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents gcFrame2PortEncoursCC As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Handlers for view events follow the object held in this field, just as the grid control's
    ''' handlers follow its field.
    ''' </summary>
    Friend WithEvents gvFrame2PortEncoursCC As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each column reference starts as Nothing and shows data only after a column object is
    ''' created, given a FieldName and added to the view's Columns collection.
    ''' </summary>
    Friend WithEvents colPortEncoursCCFrame2GrilleID_CLIENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_ACCEPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_REFTIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleREE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_ACCEPT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleEFF_SIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_TENDANCE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository editor changes how cells display only once it is set as a column's ColumnEdit
    ''' and registered with the grid's repository items.
    ''' </summary>
    Friend WithEvents RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleDATE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_RATING_INT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The date and cote columns come in numbered pairs from 1 to 5, so adding another pair means
    ''' declaring two more fields in the same pattern.
    ''' </summary>
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5 As DevExpress.XtraGrid.Columns.GridColumn
End Module
