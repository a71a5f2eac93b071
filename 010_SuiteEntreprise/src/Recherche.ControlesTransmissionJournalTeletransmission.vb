' Declares, as module-level fields of Recherche, the DevExpress editors and layout items of a
' selection panel for the teletransmission journal: a layout control with its root group, a panel,
' two date editors with a check box and the "Au" label between them, two lookup editors, a combo
' box and an empty spacer. Because the fields live in a module, one shared set of these controls
' serves the whole application. WithEvents lets Handles clauses bound to these fields receive
' their events, and reassigning a field moves those handlers to the new control.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb

Partial Module Recherche

#Region "Journal de teletransmission"

#Region "Declaration des variables"
    Friend WithEvents lcSelectionTransmissionJournalTeletransmission As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents deSelectionTransmissionJournalTeletransmissionDateActionMax As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deSelectionTransmissionJournalTeletransmissionDateActionMin As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' This check box and both date editors each sit in their own layout item below, so moving or
    ''' hiding one means changing its item rather than the editor.
    ''' </summary>
    Friend WithEvents ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lueSelectionTransmissionJournalTeletransmissionActionEffectuee As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueSelectionTransmissionJournalTeletransmissionProfilUtilise As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lcgSelectionTransmissionJournalTeletransmission As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciSelectionTransmissionJournalTeletransmissionProfilUtilise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelectionTransmissionJournalTeletransmissionActionEffectuee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelectionTransmissionJournalTeletransmissionActionEffectueeDu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelectionTransmissionJournalTeletransmissionDateActionMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sliSelectionTransmissionJournalTeletransmissionAu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lciSelectionTransmissionJournalTeletransmissionDateActionMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcSelectionTransmissionJournalTeletransmission As DevExpress.XtraEditors.PanelControl
    Friend WithEvents esiSelectionTransmissionJournalTeletransmission1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Both this combo box and a lookup editor are declared for the action performed, each as a
    ''' separate field raising its own events.
    ''' </summary>
    Friend WithEvents cbeSelectionTransmissionJournalTeletransmissionActionEffectuee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionTransmissionJournalTeletransmissionLibelle As DevExpress.XtraLayout.LayoutControlItem
#End Region

#End Region

End Module
