' Declares module-level, assembly-visible references to a DevExpress grid control, its grid view,
' its columns and an image combo box editor. All are WithEvents, so handlers can bind to them with
' Handles clauses. As module fields, each exists once for the whole program and is Nothing until
' assigned.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Partial Module DataGrid1

    ''' <summary>
    ''' Because of WithEvents, assigning a new control moves Handles-bound handlers from the old
    ''' control to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2SocieteComptesBancaires As GridControl
    Friend WithEvents gvFrame2SocieteComptesBancaires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleIMAGE As GridColumn
    ''' <summary>
    ''' This image combo box editor shows cell values as images only once a column uses it.
    ''' </summary>
    Friend WithEvents RIICBSocieteComptesBancairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' Each column field stays Nothing until it is created and added to the view's columns.
    ''' </summary>
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleID_COMPTE As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleDOS_INTITULE As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleRIBIBAN As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleBANQUE_AGENCE As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIR As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_PRE As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_LCR As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_REL As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIREUR As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_VIRINT As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_RFT As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SCT As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleCOL_NULL As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SDD_B2B As GridColumn
    Friend WithEvents colSocieteComptesBancairesFrame2GrilleAPPL_RATTACHEE_SMR As GridColumn
End Module
