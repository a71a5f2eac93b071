' Holds, as module-level fields, the GridView gvFrame2VirIntPaysDevises, its columns and one
' RepositoryItemImageComboBox editor. None of them is created here, so each stays Nothing until
' assigned. Because they are WithEvents, a Handles clause on any of them is connected when an
' instance is assigned to that field.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils

Partial Module DataGrid1

    ''' <summary>
    ''' As a module field, it holds one view instance shared by every member of DataGrid1.
    ''' </summary>
    Friend WithEvents gvFrame2VirIntPaysDevises As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleID_PAYS_DEVISES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item editor that shows an image, with optional text, for each item whose value
    ''' matches the cell value.
    ''' </summary>
    Friend WithEvents RIICBVirIntPaysDevisesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleDEV_INTITULE_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleDEV_DECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleDEV_TAUX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleDEV_ISO_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntPaysDevisesFrame2GrilleDEV_ISO_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
End Module
