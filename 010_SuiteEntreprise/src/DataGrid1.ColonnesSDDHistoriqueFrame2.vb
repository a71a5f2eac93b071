' Declares four Friend grid column fields for the SDD Historique Frame2 grid in the DataGrid1
' module; because they are WithEvents, Handles clauses on them follow whichever GridColumn is
' assigned.
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports ADODB
Imports DevExpress.XtraNavBar.NavBarControl


Partial Module DataGrid1
#Region "Déclarations des grilles SDD Historique Frame2"
    ''' <summary>
    ''' Each field holds Nothing until a column is assigned to it.
    ''' </summary>
    Friend WithEvents colSDDHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleREDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleTYP_CODE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module
