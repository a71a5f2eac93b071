' Declares the grid control, its view, its columns and two image-combo editors for a grid of
' mandates as module-level fields of DataGrid1. None of them is created, configured or bound to
' data here. Because each field is WithEvents, handlers can subscribe to its events with Handles
' clauses.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1

    ''' <summary>
    ''' In DevExpress the GridControl hosts the grid and shows its data through a view such as this
    ''' GridView.
    ''' </summary>
    Friend WithEvents gcFrame2SDDGestionDesMandats As GridControl
    Friend WithEvents gvFrame2SDDGestionDesMandats As GridView
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleID_MANDAT As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleETAT_MANDAT As GridColumn
    ''' <summary>
    ''' A repository item is an editor template that several columns can share. An image combo shows
    ''' each stored value as the image and text of its matching item.
    ''' </summary>
    Friend WithEvents RIICBSDDGestionDesMandatsFrame2Grille_ETAT_MANDAT As RepositoryItemImageComboBox
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleDEST_CODE As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleMANDAT_REF As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleMANDAT_DATE_SIGN As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleMANDAT_TYPE As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleDEST_RS As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleMIGRATION As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleSEQUENCE_MANDAT As GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleMANDAT_ICS As GridColumn
    ''' <summary>
    ''' The fully qualified type names here name the same types as the short forms above.
    ''' </summary>
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleMANDAT_DEMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSDDGestionDesMandatsFrame2GrilleMandatDemat As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleDateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDGestionDesMandatsFrame2GrilleDateDerniereUtilisation As DevExpress.XtraGrid.Columns.GridColumn

End Module
