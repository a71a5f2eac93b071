' Declares five DevExpress grid column fields in a partial module; WithEvents lets Handles clauses
' in the module react to each column's events.
Imports DevExpress.XtraGrid.Columns
Partial Module DataGrid1
    Friend WithEvents colMT101PaysDevisesFrame2GrilleDEV_INTITULE_DEVISE As GridColumn
    Friend WithEvents colMT101PaysDevisesFrame2GrilleDEV_DECIMALE As GridColumn
    Friend WithEvents colMT101PaysDevisesFrame2GrilleDEV_TAUX As GridColumn
    Friend WithEvents colMT101PaysDevisesFrame2GrilleDEV_ISO_PAYS As GridColumn
    Friend WithEvents colMT101PaysDevisesFrame2GrilleDEV_ISO_DEVISE As GridColumn
End Module
