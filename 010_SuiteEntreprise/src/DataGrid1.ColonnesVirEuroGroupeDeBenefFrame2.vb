' Declares module-level fields that each hold one DevExpress grid column. Nothing here creates or
' configures the columns, so each field stays Nothing until other code assigns a GridColumn to it.
Partial Module DataGrid1

    ''' <summary>
    ''' WithEvents lets methods bind to a column's events through Handles clauses, and assigning a
    ''' new GridColumn moves those handlers to it; Friend exposes the field across the assembly.
    ''' </summary>
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleBENEF_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Like every field here, this is a single module-wide slot, so it can refer to only one column
    ''' at a time.
    ''' </summary>
    Friend WithEvents colVirEuroGroupeDeBenefFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn

End Module
