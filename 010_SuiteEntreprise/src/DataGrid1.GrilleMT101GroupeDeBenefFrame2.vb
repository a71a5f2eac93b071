' Declares, as Friend fields of the DataGrid1 module, one DevExpress grid control, one grid view
' and fifteen grid columns for the MT101GroupeDeBenef grid of Frame2. Each field is only declared
' here, so it holds Nothing until some code assigns it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.Formulaire

Partial Module DataGrid1

    ''' <summary>
    ''' With WithEvents, any Handles clause naming this field is attached to whichever control is
    ''' assigned to it, and is detached from the previous one when it is reassigned.
    ''' </summary>
    Friend WithEvents gcFrame2MT101GroupeDeBenef As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' The view shows data only once it is set as the grid control's main view.
    ''' </summary>
    Friend WithEvents gvFrame2MT101GroupeDeBenef As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Each column name joins col, the prefix MT101GroupeDeBenefFrame2Grille and an uppercase
    ''' suffix. A column is shown only after it is added to the view's Columns collection.
    ''' </summary>
    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colMT101GroupeDeBenefFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn

End Module
