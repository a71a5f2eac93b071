' Module-wide Friend WithEvents fields hold one DevExpress grid control, its grid view, one image
' combo box editor and the grid's columns, so any code in the project can reach them, and routines
' declared with Handles on them stay wired whenever a field is reassigned. Being module fields,
' each exists once for the whole application, and each starts as Nothing until some code assigns
' it.
Partial Module DataGrid1
    ''' <summary>
    ''' The control that hosts the view; a view shows rows only once it is set as this control's
    ''' main view or as one of its level views.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BGeneAuto As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Row-level events such as focus changes or custom cell drawing are raised by this view, not
    ''' by the control above.
    ''' </summary>
    Friend WithEvents gvFrame2SDD_B2BGeneAuto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Declaring a column does not put it on screen; it appears only after being added to the
    ''' view's Columns collection and made visible.
    ''' </summary>
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An in-place editor that maps cell values to images and captions; it changes nothing until
    ''' some column's ColumnEdit is set to it.
    ''' </summary>
    Friend WithEvents RIICBSDD_B2BGeneAutoFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_REF_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_DEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_RI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_DEST_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDOD_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_DEST_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleDD_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Assigning a new instance to this or any field here detaches Handles routines from the old
    ''' object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents colSDD_B2BGeneAutoFrame2GrilleMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn
End Module
