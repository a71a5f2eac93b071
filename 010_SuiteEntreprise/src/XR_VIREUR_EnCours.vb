' Declares the visual controls and private state of a DevExpress XtraReport: labels, cross-band
' boxes, a DataView and DataTable, four DataRow arrays and references to group header, detail and
' group footer bands. No methods are declared here, and none of the fields is assigned in this
' part of the class.
Imports DevExpress.XtraReports.UI
Imports System.Drawing
Imports SuiteEntreprise.Donnees.Tables
Imports SuiteEntreprise.Donnees
Imports System.ComponentModel
Imports SuiteEntreprise.ModuleReport
Imports System.Data
Imports System.Runtime.InteropServices.Marshal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIREUR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Designer-style container for non-visual components; it stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to each label's events through Handles clauses;
    ''' the trailing digit groups the labels into sets numbered 1 to 3.
    ''' </summary>
    Friend WithEvents lblIban3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REPERE3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LBLVIR_MONTANT2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Each XRCrossBandBox draws one rectangle that starts in one band and ends in another, so its
    ''' position depends on both bands' layouts.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox6 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox7 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox8 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox9 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox10 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox11 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox12 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox13 As DevExpress.XtraReports.UI.XRCrossBandBox

#Region " Déclarations "
#Region " Champs "
    ''' <summary>
    ''' Both fields are declared on one line and start as Nothing until assigned.
    ''' </summary>
    Private viewDataView As DataView, dTable As DataTable

    ''' <summary>
    ''' These four arrays start as Nothing rather than empty, so reading Length before assignment
    ''' throws a NullReferenceException.
    ''' </summary>
    Private drNonRemis() As DataRow
    Private drRemisNonEchus() As DataRow
    Private drRemisEchus() As DataRow
    Private drEnTraitement() As DataRow
    ''' <summary>
    ''' This is the only band field declared WithEvents, so it is the only band whose events can be
    ''' bound with Handles.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As GroupHeaderBand
    Private dbEnTeteAAfficher As DetailBand
    Private dbDetailAAfficher As DetailBand
    Private dbSousTotalAAfficher As DetailBand
    Private dbDetailTraitFinDetail As DetailBand
    Private dbTotalAAfficher As DetailBand
    ''' <summary>
    ''' Without WithEvents, handlers for this footer's events can only be attached with AddHandler.
    ''' </summary>
    Private gfbGroupFooterEnTeteAAfficher As GroupFooterBand
#End Region
#End Region
End Class
