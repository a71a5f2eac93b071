' Declares the data fields and the DevExpress and Windows Forms controls of a form derived from
' XtraForm, and releases its component container when the form is disposed. A few sorted views, a
' data table, a decimal and a current row view sit beside labels, lookup editors, check boxes, two
' charts, a grid with its columns, layout items, panels and a tab page. No statement in this class
' body assigns or reads these fields, so each starts as Nothing, or zero for the decimal. Dispose
' is the only method.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports DevExpress.XtraReports
Imports DevExpress.XtraCharts
Imports TurboDLL

Partial Public Class FormReporting
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reference-type fields like these default to Nothing, so any code that reads them before
    ''' assigning them will raise a NullReferenceException.
    ''' </summary>
    Private dvHistoPlacementSort As DataView
    Private dtInitSicav As DataTable

    Private dvDatSorted As DataView
    ''' <summary>
    ''' As a Decimal value type, this field starts at 0 rather than Nothing until something assigns
    ''' it.
    ''' </summary>
    Private decDatMax As Decimal
    Private drvDatCourant As DataRowView

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses. Assigning
    ''' a new control to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditGroupeEncours As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colGroupId As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Container for components that need disposal. It stays Nothing if no component is ever added,
    ''' which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LookUpEditGroupeEvolution As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAucunDepot As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAucuneSICAV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPasDeSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonCloreDepot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartControlDAT As DevExpress.XtraCharts.ChartControl
    Friend WithEvents TableLayoutPanelDAT As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDAT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3TresorerieHistoriquePlacementDAT As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblDATCapital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDATDateOuverture As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDATDateCloture As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDATInteret As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDATDuree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDATTaux As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3TresorerieHistoriquePlacementDAT As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATCapital As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATDateOuverture As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATDuree As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATDateCloture As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATInteret As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TresorerieHistoriquePlacementDATTaux As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
    Friend WithEvents PanelOptions As System.Windows.Forms.Panel
    Friend WithEvents CheckEditShowDAT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditShowFondPlacement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChartControlEvolution As DevExpress.XtraCharts.ChartControl
    Friend WithEvents GridControlOperations As DevExpress.XtraGrid.GridControl
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPageEvolution As DevExpress.XtraTab.XtraTabPage

    ''' <summary>
    ''' The disposing argument is True when Dispose is called explicitly, and False when it runs
    ''' from the finalizer. Managed components are released only in the first case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so the null check keeps components.Dispose from running on
        ' Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called on every path, including finalization, so the XtraForm base still releases its
        ' own handles and resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
