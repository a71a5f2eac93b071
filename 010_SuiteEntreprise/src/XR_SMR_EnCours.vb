' Declares the state of a DevExpress report class. Its bands and controls are Friend WithEvents
' fields, so other code in the assembly can reach them, and handlers using Handles can attach to
' their events. Private fields hold data objects and band references for the class's own use.
' Because the class is Partial, every part of it shares these fields.
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SMR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le Concepteur de rapport
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Each DetailReportBand field comes with a DetailBand field declared right after it. In
    ''' XtraReports, a DetailReportBand prints its own detail rows through a DetailBand of its own.
    ''' </summary>
    Friend WithEvents DetailReportTraitFinDetail2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportTraitFinDetail1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail1 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Four group footer bands are declared here, each followed by an XRControl field.
    ''' </summary>
    Friend WithEvents GroupFooterTousSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' This field is typed as the base XRControl, so it can hold any kind of report control.
    ''' </summary>
    Friend WithEvents XrControl25 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooterSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl26 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooterTousSelectionBeneficiaireSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl27 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooterSelectionBeneficiaireSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl28 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportTraitFinDetail3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl29 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportTraitFinDetail4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl30 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl17 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitreHeader1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl13 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl14 As DevExpress.XtraReports.UI.XRControl

    ''' <summary>
    ''' A DataView presents the rows of a DataTable with its own filter and sort, without copying
    ''' them.
    ''' </summary>
    Private viewDataView As DataView
    Private dTable As DataTable

    ''' <summary>
    ''' These four DataRow arrays start as Nothing until code assigns them, so any reader of them
    ''' must allow for Nothing as well as for an empty array.
    ''' </summary>
    Private drNonRemis() As DataRow
    Private drRemisNonEchus() As DataRow
    Private drRemisEchus() As DataRow
    Private drEnTraitement() As DataRow

    ''' <summary>
    ''' These fields hold DetailBand references, not copies. Storing one of the Friend bands here
    ''' points to the same band object, so a change made through either field affects that one band.
    ''' </summary>
    Private dbEnTeteAAfficher As DetailBand
    Private dbDetailAAfficher As DetailBand
    Private dbSousTotalAAfficher As DetailBand
    Private dbDetailTraitFinDetail As DetailBand
    Private dbTotalAAfficher As DetailBand
    ''' <summary>
    ''' As with the DetailBand fields above, this holds a reference to a GroupFooterBand rather than
    ''' a copy.
    ''' </summary>
    Private gfbGroupFooterEnTeteAAfficher As GroupFooterBand

End Class
