' Declares, as module-level fields, one DevExpress grid control, its grid view, the grid's columns
' and three image combo box editors, all shared by every part of the partial module DataGrid1.
' Since a Module's members are implicitly Shared, the application holds one instance of each
' field, and each is Nothing until something assigns it. WithEvents lets methods that name these
' fields in Handles clauses receive their events. Assigning a new object to such a field detaches
' those handlers from the old object and attaches them to the new one. Replacing a control at run
' time therefore carries its event wiring along, but only through these fields.
Partial Module DataGrid1
    ''' <summary>
    ''' The grid control is the visible host. The view on the next line is the object that lays out
    ''' rows and columns, so column fields below only take effect once added to that view's column
    ''' collection.
    ''' </summary>
    Friend WithEvents gcFrame2PortEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PortEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPortEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemImageComboBox shows a cell value as the image and caption of the matching
    ''' entry in its item list. A value with no matching entry has no image to show.
    ''' </summary>
    Friend WithEvents RIICBFrame2PortEnAttente_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_ACCEPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_CATEGORIE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_REFTIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_CB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_CG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_CP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_VILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_ACCEPT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_SIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_REFTIREUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleEFF_CLERIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_TENDANCE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A separate editor instance keeps its own item list, so its entries can differ from the image
    ''' editor above without affecting that column.
    ''' </summary>
    Friend WithEvents RIICBFrame2PortEnAttente_CLI_TENDANCE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleDATE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_RATING_INT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_COMMENTAIRE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The five date and cote pairs, numbered 1 to 5, are separate fields rather than a collection.
    ''' Adding or removing a pair means changing a date field and a cote field together so the pairs
    ''' stay aligned.
    ''' </summary>
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_DATE_ANTERIEURE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleCLI_COTE_ANTERIEURE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleFORCAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is the third image combo editor. Like the other two, it is a repository item rather
    ''' than a column and needs to be assigned to a column before it affects display.
    ''' </summary>
    Friend WithEvents RIICBFrame2PortEnAttente_FORCAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' The four FORCAGE_PROFIL and FORCAGE_DATE columns, with and without the VALID suffix, form
    ''' two profile and date pairs.
    ''' </summary>
    Friend WithEvents colPortEnAttenteFrame2GrilleFORCAGE_PROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleFORCAGE_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleFORCAGE_PROFIL_VALID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortEnAttenteFrame2GrilleFORCAGE_DATE_VALID As DevExpress.XtraGrid.Columns.GridColumn
End Module
