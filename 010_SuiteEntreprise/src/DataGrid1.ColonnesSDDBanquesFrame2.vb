' Declares DevExpress GridColumn fields for the SDDBanquesFrame2 grid as part of the shared
' DataGrid1 module, with WithEvents so handlers can bind to each column.
Imports DevExpress.XtraGrid.Columns

Partial Module DataGrid1

#Region "SDDBanquesFrame2Grille"
    '#SDDBeneficiaire (GuidId='cledepart') (IsOptional='True')
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_CODEPAYS As GridColumn
    ''' <summary>
    ''' Declared without New, so each field stays Nothing until assigned and would throw
    ''' NullReferenceException if used before then.
    ''' </summary>
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_AD1 As GridColumn
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_AD2 As GridColumn
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_AD3 As GridColumn
    Friend WithEvents colSDDBanquesFrame2GrilleBQE_BIC As GridColumn
    '#SDDBeneficiaire
#End Region


End Module
