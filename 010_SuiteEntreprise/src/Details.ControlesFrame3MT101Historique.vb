' Declares program-wide DevExpress fields for the MT101 history frame: five grid columns, two
' labels, a layout control with its group and items, and a panel, all shared through the Details
' module; WithEvents lets handlers in Details attach to them with Handles clauses.
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports SuiteEntreprise.Proxy
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.OleDb
Imports ADODB

Partial Module Details

    ''' <summary>
    ''' Each of these fields stays Nothing until an instance is assigned, so any code that reads one
    ''' before then gets a null reference.
    ''' </summary>
    Friend WithEvents colMT101HistoriqueFrame3GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame3GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame3GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame3GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFrame3MT101HistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' In DevExpress layout, a LayoutControl owns a root LayoutControlGroup, and each
    ''' LayoutControlItem places one control within it.
    ''' </summary>
    Friend WithEvents lcFrame3MT101Historique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3MT101HistoriqueNombreVirements As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3MT101Historique As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101HistoriqueNombreVirements As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101HistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3MT101Historique As DevExpress.XtraEditors.PanelControl

End Module
