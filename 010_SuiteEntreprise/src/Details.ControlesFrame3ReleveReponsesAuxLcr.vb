' Holds the controls of one screen as module-level fields of the partial Details module: a layout
' control with a group, three label controls and three layout items, two grid views with their
' columns, a second grid control and a panel control. Since a Module's members are implicitly
' Shared, each field is one application-wide reference, so every part of Details sees the same
' control instances. Declaring WithEvents lets methods elsewhere in Details subscribe with Handles
' clauses instead of AddHandler.
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.Charts.Model
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Base


Partial Module Details

#Region "DataSet"


#End Region

#Region "Composants"

#Region "TableLayoutPanel"



#End Region

#Region "Layout Control"

#End Region

#Region "Layout Control group"


#End Region

#Region "Layout Control item"


#End Region

#Region "Labels Control"

#End Region

#End Region

#Region "Grid"

#Region "MainGrid"

    ''' <summary>
    ''' No control is created by these declarations: each field stays Nothing until an instance is
    ''' assigned, so reading a property or calling a method on one before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents lcFrame3ReleveReponsesAuxLcr As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The group and the three layout items are the layout control's arrangement objects, while the
    ''' labels are the controls shown inside them; the names pair each label with one item.
    ''' </summary>
    Friend WithEvents lcgFrame3ReleveReponsesAuxLcr As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new GridView detaches Handles-bound handlers
    ''' from the old view and attaches them to the new one.
    ''' </summary>
    Friend WithEvents gvFrame3ReleveReponsesAuxLcr As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleEFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleEFF_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleEFF_ACCEPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleEFF_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This grid control and the view on the next line share the EnAttente suffix, which sets them
    ''' apart from the view declared above.
    ''' </summary>
    Friend WithEvents gcFrame3ReleveReponsesAuxLcrEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3ReleveReponsesAuxLcrEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The LCR_ columns, with ID_LCR_A_PAYER, belong by name to the EnAttente view, while the EFF_
    ''' and CLI_ columns belong to the other view.
    ''' </summary>
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The panel control is declared alongside the layout control and grids, and like them stays
    ''' Nothing until it is created.
    ''' </summary>
    Friend WithEvents pcFrame3ReleveReponsesAuxLcr As DevExpress.XtraEditors.PanelControl
#End Region

#End Region

#Region "Ruban"

#Region "Ruban_Releve_Lcr_Tire"


#End Region

#Region "Ruban_Relance_LCR"


#End Region

#End Region


End Module
