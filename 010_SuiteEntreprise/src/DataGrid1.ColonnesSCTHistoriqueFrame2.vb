' Declares eight DevExpress grid column fields in one partial module, so each field is a single
' shared slot visible across the assembly whose events can be bound through Handles clauses.
Partial Module DataGrid1
    ''' <summary>
    ''' Each field is Nothing until a column is assigned; because it is WithEvents, assigning one
    ''' attaches Handles-bound handlers and reassigning detaches them from the previous column.
    ''' </summary>
    Friend WithEvents colSCTHistoriqueFrame2GrilleNB_SCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleRECT_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleRECT_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleCODE_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleHIGH_PRIORITY As DevExpress.XtraGrid.Columns.GridColumn
End Module
