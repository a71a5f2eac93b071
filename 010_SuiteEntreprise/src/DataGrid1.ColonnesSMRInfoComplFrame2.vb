' Declares, within the DataGrid1 module, one DevExpress GridColumn field per column of the
' SMRInfoComplFrame2 grid, visible at Friend scope throughout the assembly.
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit


Partial Module DataGrid1
#Region "Variables SMRInfoComplFrame2Grille"
    ''' <summary>
    ''' Each field holds Nothing until a column is assigned to it; WithEvents lets methods handle
    ''' its events through a Handles clause, and assigning a new column moves those handlers from
    ''' the old column to the new one.
    ''' </summary>
    Friend WithEvents colSMRInfoComplFrame2GrilleID_INFO As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleNOM_FICHIER As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleNB_INFO As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleDOS_BANQUE As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleDATE_RECUP As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleCOMMENTAIRES As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleNB_ECRITURES As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleDEJA_INTEGRE As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleTYPE_INFO As GridColumn
    Friend WithEvents colSMRInfoComplFrame2GrilleCODE_OPERATION As GridColumn
#End Region


End Module
