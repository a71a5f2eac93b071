' Declares three DevExpress grid column fields in the partial DataGrid1 module, with WithEvents so
' Handles clauses can attach to their events.
Option Strict Off
Option Explicit On


Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid


Partial Module DataGrid1


#Region "Déclaration des DevExpress.XtraGrid.Columns.GridColumn"

    ''' <summary>
    ''' Each field is Nothing until assigned, and Friend exposes it across the assembly.
    ''' </summary>
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleREV_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn

#End Region


End Module
