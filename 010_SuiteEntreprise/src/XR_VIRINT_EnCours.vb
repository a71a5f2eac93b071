' Declares the design-time controls and the private working state of a DevExpress XtraReport
' subclass marked as designer-generated. The controls are labels, group header and footer bands,
' detail report bands with their detail bands, and cross-band boxes. Many labels come in parallel
' sets whose names end in _1 to _4. The private state is a DataView, four DataRow arrays and six
' band references typed like the report's detail and group footer bands. Because every control
' field is declared WithEvents, assigning a new object to it moves any Handles-bound event
' handlers from the old object to the new one.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports System.Data.OleDb

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' In the usual designer pattern this container collects non-visual components so they can be
    ''' disposed together with the report.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls. WithEvents requires
    ''' each to be a single field rather than an array, which is why numbered names are used.
    ''' </summary>
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTousSelectionBeneficiaireSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Typed as the base XRControl rather than a specific control class, so only members common to
    ''' all report controls are reachable through this field without a cast.
    ''' </summary>
    Friend WithEvents XrControl21 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitreHeader3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrControl19 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitreHeader2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportTraitFinDetail2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportTraitFinDetail1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail1 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' There are four group footer bands, one for each Tous or Selection combination. Each one is
    ''' followed by an XRControl field numbered 25 to 28.
    ''' </summary>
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
    Friend WithEvents DetailReportTraitFinDetail4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail4 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' The lblTitreHeader fields are numbered 1 to 3. One of them sits next to each group header
    ''' band's XRControl field.
    ''' </summary>
    Friend WithEvents XrControl17 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitreHeader1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel46 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel50 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel43 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel45 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel47 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_IBAN2_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_DEVISE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT2_Black1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF_OPE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_CODEPAYS_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REPERE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_IBAN2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_DEVISE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT2_Black2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF_OPE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_CODEPAYS_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REPERE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_IBAN2_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT2_Black3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF_OPE_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_CODEPAYS_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_IBAN2_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_DEVISE_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT2_Black4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF_OPE_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_CODEPAYS_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_DEVISE_3 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' An XRCrossBandBox draws a rectangle from a start band to an end band, so one box can frame
    ''' content across several bands. There are twelve such fields, numbered 1 to 5 and 7 to 13.
    ''' Number 6 is not used.
    ''' </summary>
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox
    ''' <summary>
    ''' There is one lblRouge label for each suffix from 1 to 4, matching the four numbered label
    ''' sets above.
    ''' </summary>
    Friend WithEvents lblRouge1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRouge2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRouge3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRouge4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox7 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox8 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox9 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox10 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox11 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox12 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox13 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox

    ''' <summary>
    ''' This DataView field is Nothing until something assigns it, so reading its Count or rows
    ''' before that throws NullReferenceException.
    ''' </summary>
    Private viewDataView As DataView
    Private drNonRemis() As DataRow
    Private drRemisNonEchus() As DataRow
    Private drRemisEchus() As DataRow
    Private drEnTraitement() As DataRow
    Private dbEnTeteAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbDetailAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbSousTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Its type matches the DetailTraitFinDetail1 to 4 fields, so it can refer to any of those
    ''' bands.
    ''' </summary>
    Private dbDetailTraitFinDetail As DevExpress.XtraReports.UI.DetailBand
    Private dbTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Its type matches the four GroupFooter fields declared above, so it can refer to any one of
    ''' them.
    ''' </summary>
    Private gfbGroupFooterEnTeteAAfficher As DevExpress.XtraReports.UI.GroupFooterBand
End Class
