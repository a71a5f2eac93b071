' Declares, as one part of the DataGrid1 module, the DevExpress grid control, grid view, columns
' and repository editors for the SDD_B2BGroupes grid of Frame2. These are only Friend WithEvents
' fields with no initializers, so each holds Nothing until some code assigns it. Because they sit
' in a partial module, every other part of DataGrid1 shares them, and code anywhere in the
' assembly can reach them.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Module DataGrid1

#Region "Evenements"

    ''' <summary>
    ''' WithEvents lets methods in this module attach with Handles clauses. When a new control is
    ''' assigned to the field, Visual Basic moves those handlers to the new instance and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BGroupes As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' The view, rather than the grid control, raises the row and cell events such as
    ''' FocusedRowChanged and CustomDrawCell.
    ''' </summary>
    Friend WithEvents gvFrame2SDD_B2BGroupes As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Keeping each GridColumn in a field lets code reach the column directly instead of looking it
    ''' up by field name.
    ''' </summary>
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An image combo box repository item pairs cell values with items that can carry an image and
    ''' a description.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2BGroupesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDOB_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemTextEdit holds editor settings, such as masks and display formats, that any
    ''' column pointing to it by reference shares.
    ''' </summary>
    Friend WithEvents RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' GridColumn resolves through the Imports of DevExpress.XtraGrid.Columns, so this is the same
    ''' type as the fully qualified columns above.
    ''' </summary>
    Friend WithEvents colSDD_B2BGroupesFrame2GrilleMANDAT_ICS As GridColumn

#End Region
End Module
