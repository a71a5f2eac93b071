' Holds the shared references for the Frame2 grid of pending euro transfers: one DevExpress
' GridControl, its GridView, one GridColumn field per displayed value and an image combo box
' editor. Because they live in a Module, these fields are program-wide and hold a single grid at a
' time. Each field stays Nothing until other code creates and assigns it, so it must be set before
' use. Being WithEvents, any Handles clause bound to a field follows whatever object is currently
' assigned to it.
Partial Module DataGrid1
    '--> Onglet Virement Euro en Attente 
#Region "Frame2 - Virements en Attente - Grille"
    ''' <summary>
    ''' Reassigning this field unhooks Handles-based event handlers from the old control and hooks
    ''' them to the new one, so replacing the grid keeps its handlers without any manual AddHandler.
    ''' </summary>
    Friend WithEvents gcFrame2VirEuroEnAttente As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view that lays out the columns below; the same WithEvents rule applies, so view-level
    ''' handlers follow the instance assigned here.
    ''' </summary>
    Friend WithEvents gvFrame2VirEuroEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor definition that grid columns refer to instead of owning one.
    ''' It is declared here beside the IMAGE column field.
    ''' </summary>
    Friend WithEvents RIICBVirEuroEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_IDNAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_CODEPAYS_BDF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_ECO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_FRAIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MOTIF1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MOTIF2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MOTIF3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MOTIF4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_BQE_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' VIR_IBAN_FORMAT, VIR_FRAIS_TEXT and VIR_MODE_REG_TEXT are separate column fields from
    ''' VIR_IBAN, VIR_FRAIS and VIR_MODE_REG. Each can therefore be configured, shown or hidden on
    ''' its own.
    ''' </summary>
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_IBAN_FORMAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_FRAIS_TEXT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEnAttenteFrame2GrilleVIR_MODE_REG_TEXT As DevExpress.XtraGrid.Columns.GridColumn
#End Region
End Module
