' Declares, as shared module-level fields, the grid control, its view, its columns and one image
' combo editor that together make up a DevExpress data grid. Because DataGrid1 is a module, there
' is a single copy of each field for the whole program, so only one such grid can be bound to
' these names at a time. Every field starts as Nothing; each must be created and assigned before
' any member is used. WithEvents lets Handles clauses attach event handlers to whatever object is
' assigned.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

Partial Module DataGrid1


    ''' <summary>
    ''' The grid control is the host that is placed on a form; it displays data only through a view
    ''' such as the one declared next.
    ''' </summary>
    Friend WithEvents gcFrame2SDDGeneAuto As DevExpress.XtraGrid.GridControl 
    ''' <summary>
    ''' Columns work only once they are added to this view's Columns collection, and their order
    ''' there sets the default display order.
    ''' </summary>
    Friend WithEvents gvFrame2SDDGeneAuto As DevExpress.XtraGrid.Views.Grid.GridView 
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This column is the one expected to show images, by taking the image combo declared below as
    ''' its editor.
    ''' </summary>
    Friend WithEvents colSDDGeneAutoFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is a standalone editor definition that changes nothing until it is set as
    ''' a column's editor.
    ''' </summary>
    Friend WithEvents RIICBSDDGeneAutoFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDGeneAutoFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDOD_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_DEST_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleDD_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGeneAutoFrame2GrilleMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Declaring a column does not bind it; each needs a field name that matches its data source.
    ''' </summary>
    Friend WithEvents colSDDGeneAutoFrame2GrilleMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn


End Module
