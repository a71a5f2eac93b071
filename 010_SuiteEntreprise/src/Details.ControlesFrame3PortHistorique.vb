' Declares the controls of one screen section as module-level fields of Details: a DevExpress
' layout control with its groups and items, labels, panels, a Krypton group, and a grid with its
' view and six columns. Because Details is a module, each field exists once for the whole
' application, so all code that reads or replaces one of these fields shares the same control.
' Friend makes them reachable anywhere in the assembly, and WithEvents lets methods bind to their
' events through Handles clauses. Every field starts as Nothing, and nothing here creates them, so
' each must be assigned before any member is used.
Imports System.Drawing
Imports System.Math
Imports DevExpress.XtraReports.UI
Imports ComponentFactory.Krypton.Toolkit
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGauges.Core.Model

Partial Module Details

#Region "Declarations"

    ''' <summary>
    ''' As with every WithEvents field, assigning a new control here unhooks Handles-bound handlers
    ''' from the old control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents lcFrame3PortHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3PortHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3PortHistoriqueNombreEffet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pcFrame3PortHistoriqueTurboRating As DevExpress.XtraEditors.PanelControl
    Friend WithEvents kgFrame3PortHistoriqueTurboRatingScoreTendance As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lcFrame3PortHistoriqueTurboRatingScoreTendance As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lbcFrame3PortHistoriqueTurboRatingScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortHistoriqueTurboRatingDateScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortEnAttenteDateScoreTendance As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortHistoriqueTurboRatingScore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortHistoriqueTurboRatingDateScore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbcFrame3PortHistoriqueTurboRatingRisque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortHistorique As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortHistoriqueNombreEffet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortHistoriquePanel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcFrame3PortHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3PortHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each of these six column fields is a separate GridColumn object; a column is drawn only
    ''' after it has been added to a GridView's Columns collection.
    ''' </summary>
    Friend WithEvents colPortHistoriqueFrame3GrilleEFF_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame3GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame3GrilleEFF_ACCEPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame3GrilleEFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame3GrilleCLI_RATING As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame3GrilleEFF_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcFrame3PortHistorique As DevExpress.XtraEditors.PanelControl

#End Region

End Module
