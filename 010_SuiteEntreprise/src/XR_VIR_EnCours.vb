' Declares the controls and working fields of a DevExpress XtraReport partial class. It holds
' three numbered sets of XRLabel controls named after VIR fields, thirteen XRCrossBandBox frames,
' and private references to a DataView, a DataTable, five DetailBand objects and a
' GroupFooterBand. No methods appear here, so nothing in this file fixes a call order.
Imports DevExpress.XtraReports.UI

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_VIR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Has no numeric suffix, yet it is grouped with the labels ending in 3. Renaming it to match
    ''' would break every reference to the current name.
    ''' </summary>
    Friend WithEvents lblVIR_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_LIBELLE3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB3 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Only the third set has a REPERE label.
    ''' </summary>
    Friend WithEvents lblVIR_REPERE3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_LIBELLE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Only the second set carries the RS and BENEF_CODE labels.
    ''' </summary>
    Friend WithEvents lblVIR_RS2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so code that writes lblVIR_MONTANT2 reaches
    ''' this control.
    ''' </summary>
    Friend WithEvents LBLVIR_MONTANT2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_LIBELLE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' An XRCrossBandBox draws one rectangle from a start band to an end band, so each box can
    ''' frame rows spread over several bands.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox6 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox7 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox8 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox9 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox10 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox11 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox12 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox13 As DevExpress.XtraReports.UI.XRCrossBandBox

#Region " Déclaration des variables "

    ''' <summary>
    ''' A DataView presents a DataTable's rows with its own filter and sort order, without changing
    ''' the table.
    ''' </summary>
    Private viewDataView As DataView
    Private dTable As DataTable
    ''' <summary>
    ''' These bands are plain fields, not WithEvents, so no Handles clause can attach to their
    ''' events.
    ''' </summary>
    Private dbEnTeteAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbDetailAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbSousTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    Private dbDetailTraitFinDetail As DevExpress.XtraReports.UI.DetailBand
    Private dbTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' A GroupFooterBand prints after the rows of each group.
    ''' </summary>
    Private gfbGroupFooterEnTeteAAfficher As DevExpress.XtraReports.UI.GroupFooterBand

    'Indique la prochaine liste à afficher

    'Variable permettant de stopper la boucle à la fin de l'affichage
    'Variable comptant le nombre de date d'exécution afin de comparer si lors de l'élément sélectioné
    'elles sont totalement égales aux dates d'exécution comptées ou non

#End Region

End Class
