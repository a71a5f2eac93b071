' Holds, as shared Friend fields of the module DataGrid1, one DevExpress grid control, its grid
' view, twenty-seven grid columns and one image combo box editor item. All are declared
' WithEvents, so methods in the module can bind to their events through Handles clauses. Because a
' Module's members are shared, only one set of these objects exists at a time for the whole
' program. Each field is Nothing until it is assigned, so it must be assigned before any of its
' members is used.
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraRichEdit

Partial Module DataGrid1

    ''' <summary>
    ''' Assigning a new control to this WithEvents field detaches the Handles-bound handlers from
    ''' the previous instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BEnAttente As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view, rather than the control, raises row and cell events such as focus changes, so
    ''' per-row handlers bind to this field.
    ''' </summary>
    Friend WithEvents gvFrame2SDD_B2BEnAttente As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Each column is its own field, so code can reach it by name and handle its events without
    ''' searching the view's Columns collection.
    ''' </summary>
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Once set as a column's ColumnEdit, this editor shows each cell value as the image of its
    ''' matching item.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2BEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleDD_ULTCDT_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEnAttenteFrame2GrilleMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
End Module
