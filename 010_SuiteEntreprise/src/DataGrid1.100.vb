Imports DevExpress.XtraGrid.Columns

Partial Module DataGrid1
End Module
