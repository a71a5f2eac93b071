Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Net.Mail
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data

Partial Module DataGrid1
    Friend WithEvents gcFrame2SDDGroupeDeDest As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDDGroupeDeDest As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSDDGroupeDeDestFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDOD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDEST_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDOD_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleICS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDD_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGroupeDeDestFrame2GrilleDD_AUTO As DevExpress.XtraGrid.Columns.GridColumn
End Module
