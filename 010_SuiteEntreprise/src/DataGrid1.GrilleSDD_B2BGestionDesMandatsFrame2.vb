' Declares shared fields of the partial module DataGrid1: one DevExpress GridControl, one
' GridView, thirteen GridColumn fields and two RepositoryItemImageComboBox editors. Nothing in
' this file creates, configures or links these objects, so each field holds Nothing until code
' elsewhere in the module assigns it. Because every field is declared WithEvents, event handlers
' with Handles clauses bind to whichever instance the field currently holds.
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting.Links
Imports ADODB
Partial Module DataGrid1


    ''' <summary>
    ''' With WithEvents, assigning a new control to this field detaches Handles-based handlers from
    ''' the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BGestionDesMandats As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDD_B2BGestionDesMandats As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleETAT_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An image combo box repository item maps stored values to display text and images inside a
    ''' cell.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2BGestionDesMandatsFrame2Grille_ETAT_MANDAT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleDEST_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleMIGRATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleMANDAT_DEMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSDD_B2BGestionDesMandatsFrame2GrilleMandatDemat As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleDateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGestionDesMandatsFrame2GrilleDateDerniereUtilisation As DevExpress.XtraGrid.Columns.GridColumn

End Module
