' Declares one DevExpress image combo box repository editor and seven grid columns as Friend
' WithEvents fields of the DataGrid1 module, so Handles clauses can bind to their events.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient

Partial Module DataGrid1

#Region "Déclaration des Windows Form"

    ''' <summary>
    ''' As a module field, this single editor instance is shared across the assembly and stays
    ''' Nothing until assigned.
    ''' </summary>
    Friend WithEvents RIICBVirEuroBanquesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    ''' <summary>
    ''' Each column field also starts as Nothing, so it must be created before its members are used.
    ''' </summary>
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBanquesFrame2GrilleBQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module
