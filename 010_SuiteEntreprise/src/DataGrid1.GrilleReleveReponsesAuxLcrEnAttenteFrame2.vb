' Holds one DevExpress GridControl, one GridView and twenty-one GridColumn objects as module-level
' Friend WithEvents fields, so any code in the assembly can reach them and methods with Handles
' clauses can bind to their events. The declarations create no instances: each field is Nothing
' until assigned, and using a member before then throws a NullReferenceException. Because fields
' in a Module are shared, the whole program has a single set of these objects, not one per form.
Partial Module DataGrid1

    ''' <summary>
    ''' Because the field is WithEvents, assigning a different GridControl detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2ReleveReponsesAuxLcrEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2ReleveReponsesAuxLcrEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The column fields from here to the end share one prefix and differ only in their suffix, and
    ''' each stays Nothing until assigned, like the fields above.
    ''' </summary>
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleID_RELEVE_LCR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_EXTRAIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_LIMITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NB_ECRITURES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_ID_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NUM_RELEVE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CB_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CG_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_COMPTE_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CLERIB_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CENTRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_CODE_CHEF_FILE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_NOM_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_VALEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleRIBIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_ACC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_REFUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_MONTANT_INITIAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame2GrilleREL_LCR_DATE_REMISE As DevExpress.XtraGrid.Columns.GridColumn

End Module
