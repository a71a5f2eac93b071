' Declares, as module-level fields, the DevExpress grid control, its grid view, an image combo box
' editor and the columns of one grid. Because DataGrid1 is a Module, every field is shared, so the
' whole program sees a single set of these controls. Partial lets these declarations join the
' other parts of the module into one type. WithEvents lets any method in that type attach handlers
' with a Handles clause. Each field is Nothing until an instance is assigned to it.
Partial Module DataGrid1

    ''' <summary>
    ''' Assigning a new GridControl to this WithEvents field detaches Handles-bound handlers from
    ''' the old instance and attaches them to the new one, so reassigning it does not leave handlers
    ''' wired to a discarded control.
    ''' </summary>
    Friend WithEvents gcFrame2VirIntEnAttente As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Because the view is declared WithEvents, its row and cell events can be handled directly. A
    ''' column below appears in the grid only once it is in this view's Columns collection.
    ''' </summary>
    Friend WithEvents gvFrame2VirIntEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A column's variable name does not bind it to data; a GridColumn reads the source field named
    ''' by its FieldName property.
    ''' </summary>
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template rather than a control. A column shows images through
    ''' it only when it is set as that column's ColumnEdit, and one item can serve several columns.
    ''' </summary>
    Friend WithEvents RIICBVirIntEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirIntEnAttenteFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_IDNAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The numbered columns in each group, like these three, are separate objects, so each one
    ''' needs its own caption, field and visibility settings.
    ''' </summary>
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_RC1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_RC2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_RC3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_TAUX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The FRAIS_ columns are also independent GridColumn objects; sharing a prefix gives them no
    ''' common behaviour or grouping in the grid.
    ''' </summary>
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN As DevExpress.XtraGrid.Columns.GridColumn

End Module
