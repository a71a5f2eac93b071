' Declares shared fields in the DataGrid1 module: one repository editor and nine grid columns.
' Nothing here creates or configures them, so each stays Nothing until other code assigns it.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.StyleFormatConditions
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Module DataGrid1
    ''' <summary>
    ''' Friend WithEvents lets code anywhere in the assembly reach these fields and lets Handles
    ''' clauses bind to them; assigning a new object moves those handlers to it.
    ''' </summary>
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is an editor definition, not a column, and columns can reference it.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2BBanquesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BBanquesFrame2GrilleBQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
End Module
