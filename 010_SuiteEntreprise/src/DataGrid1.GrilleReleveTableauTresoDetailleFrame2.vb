' Declares, as module-level fields of DataGrid1, a DevExpress grid control, its grid view and the
' columns shown in that view; nothing here creates or configures them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Module DataGrid1

#Region "Déclarations des composants"
    ''' <summary>
    ''' Friend makes the control reachable anywhere in the assembly, and WithEvents lets methods
    ''' handle its events through Handles clauses.
    ''' </summary>
    Friend WithEvents gcFrame2ReleveTableauTresoDetaille As GridControl
    ''' <summary>
    ''' Declaring this view beside the control does not attach it to
    ''' gcFrame2ReleveTableauTresoDetaille.
    ''' </summary>
    Friend WithEvents gvFrame2ReleveTableauTresoDetaille As GridView
    ''' <summary>
    ''' All 28 names are GridColumn, because each As clause types every name listed since the
    ''' previous one. Each of DATE1 to DATE7 has a _COMPL and an _IMP partner, while NATURE_OPE and
    ''' MONTANT_TOTAL have only an _IMP one.
    ''' </summary>
    Friend WithEvents colReleveTableauTresoDetailleFrame2GrilleID_LIGNE, colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE, colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP, colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE, _
    colReleveTableauTresoDetailleFrame2GrilleDATE1, colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE2, colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE3, colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL, _
    colReleveTableauTresoDetailleFrame2GrilleDATE4, colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE5, colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL, _
    colReleveTableauTresoDetailleFrame2GrilleDATE6, colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE7, colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL As GridColumn, _
    colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP As GridColumn, _
    colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL, colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP, colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT As GridColumn

#End Region

End Module
