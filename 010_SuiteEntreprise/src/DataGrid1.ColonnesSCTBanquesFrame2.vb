' Declares five DevExpress GridColumn fields on the DataGrid1 module, visible across the assembly;
' WithEvents lets methods subscribe to their events through Handles clauses.
Partial Module DataGrid1

    Friend WithEvents colSCTBanquesFrame2GrilleBQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBanquesFrame2GrilleBQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBanquesFrame2GrilleBQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBanquesFrame2GrilleBQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTBanquesFrame2GrilleBQE_BIC As DevExpress.XtraGrid.Columns.GridColumn

End Module
