' Adds one layout item field to the Partial module Details, so it is one member of that module's
' single shared state.
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.DateAndTime
Imports DevExpress.XtraReports.UI
Imports System.Object
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit
Imports Microsoft.Win32.TaskScheduler
Imports System.Net.Mail
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit

Partial Module Details


    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this item's events. The field stays Nothing until
    ''' assigned, and as a module member there is only one instance.
    ''' </summary>
    Friend WithEvents lciFrame3VirEuroEnAttenteDetailVirementMotif As DevExpress.XtraLayout.LayoutControlItem

End Module
