' Declares, inside a partial module, the fields for a DevExpress grid of pending direct debits in
' the second group control: the grid control, its grid view, its columns and an image combo box
' editor. No objects are created or configured here, so every field stays Nothing until other code
' assigns it. Module members are implicitly Shared, so the whole application has only one such
' grid.
Imports System.Data.OleDb

Imports System.net.Mail
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports System.Runtime.InteropServices.Marshal

Imports DevExpress.Utils.Paint
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Imports System.Reflection

Partial Module DataGrid1

#Region "Grilles des prÃ©lÃ©vements en attente"

    '***************************************************
    ' Liste des prÃ©lÃ¨vements rÃ©currents du mois en cours
    ' Etat provisoire                                  
    '***************************************************

    '***************************************************
    ' Gcframe 2 est le GroupControles prÃ©lÃ¨vements     
    '***************************************************

    '---- PrÃ©lÃ¨vements ----'

    Friend WithEvents gcFrame2PrelEnAttente As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view has its own WithEvents field, separate from the control, so its events can be
    ''' handled through Handles clauses that name this field.
    ''' </summary>
    Friend WithEvents gvFrame2PrelEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each column is a WithEvents field, so assigning a new column object moves any Handles-bound
    ''' handlers to that new instance.
    ''' </summary>
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor definition that is declared apart from the columns, so one
    ''' definition can serve as the editor for any number of cells.
    ''' </summary>
    Friend WithEvents RIICBPrelEnAttenteFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPrelEnAttenteFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_CB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_CG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_CLERIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelEnAttenteFrame2GrillePRE_REPERE As DevExpress.XtraGrid.Columns.GridColumn


#End Region

End Module
