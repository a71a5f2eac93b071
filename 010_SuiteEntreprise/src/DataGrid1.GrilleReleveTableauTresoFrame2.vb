' Declares the fields for one DevExpress grid: a GridControl, a GridView and the GridColumn
' objects behind its columns. They are module-level Friend fields, so the same instances are
' shared by all code in the assembly. Each field is declared WithEvents, so any method with a
' Handles clause on it is attached when an object is assigned and detached when it is replaced.
' Nothing is created here: each field stays Nothing until assigned, and using one before then
' raises a NullReferenceException.
Partial Module DataGrid1
    ''' <summary>
    ''' A GridView shows rows only after it is attached to a GridControl, which supplies them
    ''' through its DataSource.
    ''' </summary>
    Friend WithEvents gcFrame2ReleveTableauTreso As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2ReleveTableauTreso As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A GridColumn shows data only once its FieldName names a field of the grid's data source and
    ''' it belongs to the view's Columns collection; declaring it does neither.
    ''' </summary>
    Friend WithEvents colReleveTableauTresoFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The date columns form seven numbered slots. Each slot n has a DATEn column and a DATEn_COMPL
    ''' column here, and a matching DATEn_IMP column further down, so a slot is handled through
    ''' three fields with the same number.
    ''' </summary>
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE1_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE2_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE3_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE4_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE5_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE6_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE7_COMPL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDOS_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleRIBIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleTYPE_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDOS_INTITULE_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleTYPE_SOLDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleCOLONNE_TRIE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' These seven fields complete the DATEn and DATEn_COMPL pairs above, one per slot with the
    ''' same number.
    ''' </summary>
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE1_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE2_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE3_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE4_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE5_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE6_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDATE7_IMP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveTableauTresoFrame2GrilleDEVISE As DevExpress.XtraGrid.Columns.GridColumn
End Module
