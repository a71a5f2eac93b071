' Declares the controls of a teletransmission journal tab as fields of the Details module: an
' outer panel holding a layout control, whose groups and items place five labels, plus nested
' panels holding a details label and a rich text box. Module fields are shared, so one instance of
' each serves the whole assembly.
Imports System.Drawing.Color
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports SuiteEntreprise.Report
Imports SuiteEntreprise.My.Resources
Imports System.Data.Odbc
Imports System.IO.Ports
Imports System.Windows.Forms

Partial Module Details

#Region "Global - Transmission - Onglet Journal de teletransmission"
    ''' <summary>
    ''' Stays Nothing until something assigns it, so any access before then fails.
    ''' </summary>
    Friend WithEvents pcFrame3TransmissionJournalTeletransmission As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Arranges the five labels below through the lcg groups and lci items.
    ''' </summary>
    Friend WithEvents lcFrame3TransmissionJournalTeletransmission As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Each of these labels pairs by suffix with one lci layout item.
    ''' </summary>
    Friend WithEvents lblFrame3TransmissionJournalTeletransmissionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalTeletransmissionModuleImpacte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalTeletransmissionPosteUtilise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalTeletransmissionDateHeure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionJournalTeletransmissionProfils As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These two groups hold the lci items.
    ''' </summary>
    Friend WithEvents lcgFrame3TransmissionJournalTeletransmission As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgFrame3TransmissionJournalTeletransmissionGeneral As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionJournalTeletransmissionModuleImpacte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionJournalTeletransmissionDateHeure As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionJournalTeletransmissionProfils As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionJournalTeletransmissionPosteUtilise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionJournalTeletransmissionType As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Holds the details label and the second panel.
    ''' </summary>
    Friend WithEvents pcFrame3TransmissionJournalTeletransmissionDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrame3TransmissionJournalTeletransmissionDetails As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pcFrame3TransmissionJournalTeletransmissionDetails2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' This is a WinForms RichTextBox, not a DevExpress editor; as a WithEvents field, assigning it
    ''' a new instance moves any Handles-bound handlers to that instance.
    ''' </summary>
    Friend WithEvents meFrame3TransmissionJournalTeletransmissionDetails As System.Windows.Forms.RichTextBox
#End Region

End Module
