' Declares the DevExpress controls for one section of the Details module as Friend WithEvents
' fields, so Handles clauses elsewhere in the module can bind to their events: a layout control
' with a root group and two items, two label controls, and a panel control.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors.Controls
Imports ClassImpression
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Module Details


#Region "Declaration des controles"

#Region "Frame3VirEuroHistorique"
    Friend WithEvents lcFrame3VirEuroHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirEuroHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroHistoriqueNombreVirements As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirEuroHistorique As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' LayoutControlItem objects wrap single controls so that the layout control can position them.
    ''' </summary>
    Friend WithEvents lciFrame3VirEuroHistoriqueNombreVirements As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3VirEuroHistorique As DevExpress.XtraEditors.PanelControl
#End Region

#End Region

End Module
