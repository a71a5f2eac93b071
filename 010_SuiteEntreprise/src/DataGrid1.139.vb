Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL
Imports DevExpress.XtraGrid.Views.Base


Partial Module DataGrid1
End Module
