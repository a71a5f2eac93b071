Imports DevExpress.XtraGrid.Columns
Partial Module DataGrid1
#Region " SDDDestinatairesFrame2Grille "

#End Region
End Module
