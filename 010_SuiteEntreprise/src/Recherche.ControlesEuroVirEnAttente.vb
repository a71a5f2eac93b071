' Declares the layout group, layout item, three spacer items and panel for one section of the
' Recherche module as module-level fields. WithEvents lets module methods handle their events with
' Handles clauses, and Friend makes them reachable anywhere in the assembly.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Paint

Partial Module Recherche
#Region "objets"
#Region "searchRemise"
    Friend WithEvents lcgsearchEuroVirEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchEuroVirEnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty space items only fill gaps in the layout; they host no control.
    ''' </summary>
    Friend WithEvents esisearchEuroVirEnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchEuroVirEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchEuroVirEnAttente3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchEuroVirEnAttente As DevExpress.XtraEditors.PanelControl
#End Region
#End Region
End Module
