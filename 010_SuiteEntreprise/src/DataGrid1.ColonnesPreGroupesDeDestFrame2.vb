' Declares twelve DevExpress grid column fields shared across the DataGrid1 module. Each is
' Nothing until assigned. Because each is declared WithEvents, any handler that names one of them
' in a Handles clause is attached to whichever GridColumn the field currently holds.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.BandedGrid


Partial Module DataGrid1

    ''' <summary>
    ''' Friend makes each column reachable from the rest of the assembly. Assigning a new column to
    ''' one of these WithEvents fields moves its Handles-bound handlers from the old column to the
    ''' new one. Assigning Nothing leaves them attached to no column.
    ''' </summary>
    Friend WithEvents colPreGroupesDeDestFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrilleDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPreGroupesDeDestFrame2GrillePRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn

End Module
