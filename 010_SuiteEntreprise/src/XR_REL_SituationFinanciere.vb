' Declares the controls of a DevExpress XtraReport layout and releases its designer component
' container when the report is disposed. The controls are a bank cell, detail and total labels,
' and a grand-total table whose two rows each carry seven column labels. Private fields hold a
' DataTable, a DataView, a start date and a selection string for each report instance.
Imports DevExpress.XtraReports.UI
Imports SuiteEntreprise.Report
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_SituationFinanciere
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le Concepteur de rapports 
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers attach through Handles clauses, and assigning a new control
    ''' to one of these fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents XrTableCellBanque As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableTotallbl As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRowTotal As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellTotal As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblSoldeDeduit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailTypeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailTypeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTypeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTypeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableTotalTotal As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' The grand-total rows come in two parallel sets, ValueSoldeValeur and ValueSoldeComptable,
    ''' each with a row, a cell and Colonne1 to Colonne7 labels, so a change to one set usually
    ''' needs the same change in the other.
    ''' </summary>
    Friend WithEvents XrTableRowTotalTotalSoldeValeur As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellTotalTotalSoldeValeur As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblTotalTotalColonne7_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne6_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne5_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne4_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne2_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne3_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne1_ValueSoldeValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableRowTotalTotalSoldeComptable As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellTotalTotalSoldeComptable As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblTotalTotalColonne7_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne6_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne5_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne4_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne2_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne3_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotalColonne1_ValueSoldeComptable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTotal As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' An XRCrossBandBox draws one frame that can span from a starting band to an ending band,
    ''' unlike an XRLine, which stays inside a single band.
    ''' </summary>
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine

#Region "Declarations"

    ''' <summary>
    ''' A DataView filters and sorts the rows of a DataTable without copying them.
    ''' </summary>
    Private dt As DataTable
    Private dvComptes As DataView

    ''' <summary>
    ''' Until they are assigned, dateDebut holds Date.MinValue and selection holds Nothing.
    ''' </summary>
    Private dateDebut As Date
    Private selection As String
#End Region

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are disposed only on an explicit Dispose call, when disposing is
        ' True, and only if the designer created a container, so components can be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report must release its own resources in both the disposing and finalizer
        ' paths, so this call stays outside the If.
        MyBase.Dispose(disposing)
    End Sub

End Class
