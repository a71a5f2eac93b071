Partial Module DataGrid1
#Region " Windows Form Designer generated code "

    Friend WithEvents colPortHistoriqueFrame2GrilleTYR_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleREE_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleREE_DATEVAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleCOTE_REMISE As DevExpress.XtraGrid.Columns.GridColumn
#End Region
End Module
