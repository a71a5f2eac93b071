' Holds one DevExpress panel reference in a module, so the whole assembly shares it.
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports BpsPersistenceLayer
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports Microsoft.Win32.TaskScheduler
Imports ConsoMath
Imports DevExpress.XtraEditors.Mask
Imports ClassImpression

Module Details


    ''' <summary>
    ''' This field stays Nothing until something assigns it, and WithEvents lets Handles clauses
    ''' bind to the panel's events.
    ''' </summary>
    Friend WithEvents pcFrame3SCTHistorique As PanelControl

End Module
