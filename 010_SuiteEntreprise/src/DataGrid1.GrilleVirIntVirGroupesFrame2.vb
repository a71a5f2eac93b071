' Holds the shared field slots for a DevExpress grid (control, view, columns and editor items)
' that live in the module's process-wide scope, so every caller reaches the same single set of
' objects.
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Partial Module DataGrid1
    ''' <summary>
    ''' Declaring the field creates no control, so it stays Nothing until assigned. Because it is
    ''' WithEvents, any Handles clause naming it follows whatever instance is currently stored, and
    ''' assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents gcFrame2VirIntVirGroupes As GridControl
    ''' <summary>
    ''' Also a module field, so only one view reference exists at a time. Storing a different view
    ''' here detaches handlers from the old one.
    ''' </summary>
    Friend WithEvents gvFrame2VirIntVirGroupes As GridView
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_NUM As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleIMAGE As GridColumn
    ''' <summary>
    ''' A repository item is an editor template that a column uses by reference, so one item can
    ''' serve several columns or grids. It is declared next to the IMAGE column, but no binding
    ''' between them is made here.
    ''' </summary>
    Friend WithEvents RIICBVirIntVirGroupesFrame2Grille_IMAGE As RepositoryItemImageComboBox
    Friend WithEvents colVirIntVirGroupesFrame2GrilleSOC_NOM As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleBENEF_CODE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_RS As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MONTANT As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_REPERE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_AGENCE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_IBAN As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_REF_OPE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_TEL As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleID_BENEF As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_AD1 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_AD2 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_AD3 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleSOC_CODE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleDOB_CODE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MAIL As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BQE_NOM As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BQE_AD1 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BQE_AD2 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BQE_AD3 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BQE_BIC As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BQE_CODEPAYS As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_IDNAT As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_BENEF_CODEPAYS As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MOTIF1 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MOTIF2 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MOTIF3 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MOTIF4 As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_CODEPAYS_BDF As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_EXECUTION As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_ECO As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_MODE_REG As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_FRAIS As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_IBAN_FORMAT As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleID_BANQUE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_DEVISE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_NBDECIMALE As GridColumn
    Friend WithEvents colVirIntVirGroupesFrame2GrilleVIR_TYPE As GridColumn
    ''' <summary>
    ''' Each text-edit item below is a separate editor template. Changing one item's settings
    ''' affects every column that points to it, not only the column it is named after.
    ''' </summary>
    Friend WithEvents RITEVirIntVirGroupesFrame2Grille_VIR_MONTANT As RepositoryItemTextEdit
    Friend WithEvents RITEVirIntVirGroupesFrame2Grille_VIR_REF_OPE As RepositoryItemTextEdit
    ''' <summary>
    ''' This is a single item, while four MOTIF columns are declared above. Any of those columns
    ''' that share it share its settings.
    ''' </summary>
    Friend WithEvents RITEVirIntVirGroupesFrame2Grille_VIR_MOTIF As RepositoryItemTextEdit
End Module
