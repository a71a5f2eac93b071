' Declares the controls for one panel of a partial module: a grid with ten columns, an attachment
' panel with a button and labels, and a detail layout with three list boxes and a status label.
' All fields are Friend and WithEvents, so code anywhere in the assembly can reach them and module
' methods can attach handlers with Handles clauses. Because they live in a Module, each field is
' shared: one instance per application, not per form.
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraTab
Imports SuiteEntreprise.Calendrier

Partial Module Details
    ''' <summary>
    ''' The GridControl hosts the data, while the GridView holds the columns and raises the row and
    ''' cell events that handlers would normally use.
    ''' </summary>
    Friend WithEvents gcFrame3ParapheurFichiersEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3ParapheurFichiersEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Ten GridColumn fields follow. Adding or removing one here also means updating wherever the
    ''' view's columns are built, or a Handles clause naming it will fail to compile.
    ''' </summary>
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' In DevExpress layouts, a control is only placed when it is wrapped in a LayoutControlItem
    ''' inside a LayoutControlGroup of a LayoutControl. The lc, lcg and lci fields follow that
    ''' chain.
    ''' </summary>
    Friend WithEvents lcFrame3ParapheurFichiersEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgFrame3ParapheurFichiersEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3ParapheurFichiersEnAttentePieceJointe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Labels come in pairs: a caption label and a matching _Value label for the text shown beside
    ''' it.
    ''' </summary>
    Friend WithEvents lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3ParapheurFichiersEnAttentePieceJointe As DevExpress.XtraLayout.LayoutControlItem

    ' Layout Control pour Detail GRID 
    Friend WithEvents pcFrame3ParapheurFichiersEnAttenteDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lcFrame3ParapheurFichiersEnAttenteDetail As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Each of the three ListBoxControl fields has its own LayoutControlItem further down, declared
    ''' in a different order than the list boxes.
    ''' </summary>
    Friend WithEvents lbcFrame3ParapheurFichiersEnAttenteValideurPossible As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lbcFrame3ParapheurFichiersEnAttenteSignatairePossible As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lcgFrame3ParapheurFichiersEnAttenteDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ParapheurFichiersEnAttenteSignaturePossible As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ParapheurFichiersEnAttenteValideurPossible As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This status label, with the suffix 2 as it stands, also needs its own layout item to appear
    ''' in the detail layout.
    ''' </summary>
    Friend WithEvents lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2 As DevExpress.XtraLayout.LayoutControlItem
End Module
