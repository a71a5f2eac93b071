' Declares the module-level fields for one DevExpress grid: the grid control, its grid view, its
' columns and four image combo box repository items. Module members are shared, so the program
' holds one object per field at a time. Nothing here creates these objects, so each field stays
' Nothing until something assigns it.
Partial Module DataGrid1

    ''' <summary>
    ''' With WithEvents, assigning a new object to one of these fields moves any Handles-bound
    ''' handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2PortClients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PortClients As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Declaring a GridColumn field does not place the column in a view. A column shows data only
    ''' after it is added to a view's Columns collection and given a FieldName.
    ''' </summary>
    Friend WithEvents colPortClientsFrame2GrilleID_CLIENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemImageComboBox maps cell values to images and captions. Declaring one does
    ''' not bind it to a column; that takes setting a column's ColumnEdit to it.
    ''' </summary>
    Friend WithEvents RIICBFrame2PortClients_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortClientsFrame2GrilleRAPPORT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2PortClients_RAPPORT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortClientsFrame2GrilleCLI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_REFTIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleDOC_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleDOC_CB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_TENDANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2PortClients_CLI_TENDANCE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPortClientsFrame2GrilleCLI_SIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleDATE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_RATING_INT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The history columns run as five numbered pairs, 1 to 5, each DATE field followed by the COTE
    ''' field with the same number.
    ''' </summary>
    Friend WithEvents colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortClientsFrame2GrilleNOTICE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is the fourth of the image combo box items. A new one starts with an empty Items
    ''' collection, so until items are added it maps no value to an image.
    ''' </summary>
    Friend WithEvents RIICBFrame2PortClients_NOTICE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

End Module
