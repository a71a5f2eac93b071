' Declares, as shared fields of the Details module, the controls of one frame: a grid with its
' view and ten columns, panels, two layout controls with their groups and items, three list boxes,
' several labels and one button. Being module fields, each exists once for the whole application,
' so only one such frame can be bound at a time. WithEvents lets any procedure with a matching
' Handles clause receive these controls' events, and assigning a new control to a field moves
' those handlers onto it. Every field is Nothing until something assigns it, so handlers and code
' elsewhere must not run before that.
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports System.Reflection
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports TALRELIO.SOAP
Imports TALRELIO.Outils
Imports System.Math
Imports System.DateTime
Imports DevExpress.Utils
Imports TALRELIO.FormulaireDetail
Imports TALRELIO.FormulaireZoom
Imports ObjetBDD
Imports TALRELIO
Imports System.Web
Imports ClassImpression
Imports systeme
Imports tvacomposants
Imports TALRELIO.Donnee

Partial Module Details

#Region "Version 2"

#Region "Déclaration des Variables Version 2 (Frame 3)"
    'Transmission Boite d'Envoi
    Friend WithEvents gcFrame3TransmissionBoiteEnvoi As GridControl
    ''' <summary>
    ''' The GridView that the grid control above is meant to display through; the GridColumn fields
    ''' below only show data once added to a view's Columns.
    ''' </summary>
    Friend WithEvents gvFrame3TransmissionBoiteEnvoi As GridView
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE As GridColumn
    Friend WithEvents colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE As GridColumn
    Friend WithEvents pcFrame3TransmissionBoiteEnvoi As PanelControl
    Friend WithEvents lcFrame3TransmissionBoiteEnvoiDetail As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Three list boxes sit in the detail layout, each placed through the LayoutControlItem of
    ''' matching name declared below.
    ''' </summary>
    Friend WithEvents lbcFrame3TransmissionBoiteEnvoiSignatairePossible As ListBoxControl
    Friend WithEvents lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne As ListBoxControl
    Friend WithEvents lcgFrame3TransmissionBoiteEnvoiDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbcFrame3TransmissionBoiteEnvoiValideurPossible As ListBoxControl
    Friend WithEvents lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionBoiteDEnvoiSignaturePossible As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionBoiteEnvoiValideurPossible As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A second LayoutControl with its own group and items, kept apart from the detail layout so
    ''' its two labels are arranged independently.
    ''' </summary>
    Friend WithEvents lcFrame3TransmissionBoiteEnvoiEtat As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3TransmissionBoiteEnvoiEtatDuFlux2 As LabelControl
    Friend WithEvents lblFrame3TransmissionBoiteEnvoiEtatDuFlux1 As LabelControl
    Friend WithEvents lcgFrame3TransmissionBoiteEnvoiEtat As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3TransmissionBoiteEnvoiDetail As PanelControl
    Friend WithEvents pcFrame3TransmissionBoiteEnvoiPieceJointe As PanelControl
    Friend WithEvents lciFrame3TransmissionBoiteEnvoiPieceJointe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Handlers on this button reach it only through the WithEvents field, so replacing the control
    ''' instance rewires them.
    ''' </summary>
    Friend WithEvents sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe As SimpleButton
    ''' <summary>
    ''' Labels ending in _Value pair with the caption label of the same name that follows.
    ''' </summary>
    Friend WithEvents lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value As LabelControl
    Friend WithEvents lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece As LabelControl
    Friend WithEvents lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value As LabelControl
    Friend WithEvents lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire As LabelControl
#End Region


#End Region

End Module
