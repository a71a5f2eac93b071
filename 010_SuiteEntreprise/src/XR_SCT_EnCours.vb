' Declares the design-time fields of a DevExpress report class, split across partial files. It
' holds group header and footer bands, nested detail report bands, labels and generic report
' controls. Each of these is declared WithEvents so event handlers can attach to it. Below them
' are private working fields: a data table, a view over data, four arrays of data rows, and
' references to five detail bands and one group footer band. Because they are instance fields, the
' values stay with one report object between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SCT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component global(var globale) pour le concepteur de rapports (NE PAS SUPPRIMER OU MODIFIER)
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes Visual Basic wrap each field in a property. A method whose Handles clause
    ''' names the field is attached when the field is assigned and detached when the field is
    ''' replaced. Friend lets other code in the same assembly reach these bands directly.
    ''' </summary>
    Friend WithEvents GroupHeaderSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Typed as the base XRControl, so only members shared by all report controls are usable on it
    ''' without a cast.
    ''' </summary>
    Friend WithEvents XrControl19 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitreHeader2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportTraitFinDetail2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportTraitFinDetail1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooterTousSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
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
    ''' Dim at class level declares Private fields. These start as Nothing until some method assigns
    ''' them.
    ''' </summary>
    Dim viewDataView As DataView
    Dim dTable As DataTable
    ''' <summary>
    ''' Each row array stays Nothing until assigned, which differs from an assigned empty array
    ''' meaning zero rows. Code reading Length or looping over it must allow for both cases.
    ''' </summary>
    Dim drNonRemis As DataRow()
    Dim drRemisNonEchus As DataRow()
    Dim drRemisEchus As DataRow()
    Dim drEnTraitement As DataRow()
    ''' <summary>
    ''' One As clause covers every name in the list, so all five are DetailBand references. Each is
    ''' Nothing until assigned.
    ''' </summary>
    Dim dbEnTeteAAfficher, dbDetailAAfficher, dbSousTotalAAfficher, dbDetailTraitFinDetail, dbTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Held separately from the detail bands because a group footer is a different band type. It
    ''' starts as Nothing.
    ''' </summary>
    Dim gfbGroupFooterEnTeteAAfficher As DevExpress.XtraReports.UI.GroupFooterBand
    'Les variables suivantes sont pour l'impression des sous totaux et des totaux globaux

End Class
