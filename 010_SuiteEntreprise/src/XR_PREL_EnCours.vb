Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_PREL_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le concepteur
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DetailReportTraitFinDetail2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportTraitFinDetail3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportTraitFinDetail4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl16 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl12 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl14 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl13 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblSousTotal1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotal2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotal3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotal4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl25 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl26 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl27 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl28 As DevExpress.XtraReports.UI.XRControl
    ''' <summary>
    ''' The sixteen cross-band boxes span several bands at once. Moving, hiding or resizing one of
    ''' the bands they cross changes how these boxes are drawn.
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
    Friend WithEvents XrCrossBandBox14 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox15 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox16 As DevExpress.XtraReports.UI.XRCrossBandBox

#REGION "Déclaration des variables globales"

    ' Déclaration des objets.
    Dim viewDataView As DataView
    ''' <summary>
    ''' dTable and viewDataView are separate fields, so a filter or sort put on viewDataView does
    ''' not change the rows held in dTable.
    ''' </summary>
    Dim dTable As DataTable

    ' Déclaration des variables.
    Dim drNonRemis() As DataRow
    ''' <summary>
    ''' These row arrays, like drNonRemis, are Nothing until something assigns them. Reading Length
    ''' or looping over one before that throws a NullReferenceException instead of giving an empty
    ''' block.
    ''' </summary>
    Dim drRemisNonEchus() As DataRow
    Dim drRemisEchus() As DataRow
    Dim drEnTraitement() As DataRow

    ' 04/02/2009 : Enrichissement du Reporting des Prélèvements
    ' Déclaration des variables pour le header de regroupement
    ''' <summary>
    ''' Unlike ghbGroupHeaderEnTeteAAfficher above, these band fields are plain Dim and not
    ''' WithEvents. No Handles clause can bind to them, so events of the band they point to must
    ''' come through that band's own WithEvents field or AddHandler.
    ''' </summary>
    Dim dbEnTeteAAfficher As DevExpress.XtraReports.UI.DetailBand
    Dim dbDetailAAfficher As DevExpress.XtraReports.UI.DetailBand
    Dim dbSousTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    Dim dbDetailTraitFinDetail As DevExpress.XtraReports.UI.DetailBand
    Dim dbTotalAAfficher As DevExpress.XtraReports.UI.DetailBand
    Dim gfbGroupFooterEnTeteAAfficher As DevExpress.XtraReports.UI.GroupFooterBand

    ' Liste des bloc à afficher dans le corps du prélèvements à effectuer.

#END REGION

#REGION " Gestion des sauts de ligne "

    ' Déclaration de la variable qui donne le bloc de détail precedent

    ' Déclaration de la variable qui donne la position du controle lblDate

    ' Déclaration de la varaible qui donne le bloc En tête precedent et Affichage ou non du GroupHeader

    ' Déclaration de la variable pour réinitialiser la variable de position du detail Traitements en cours et du total

#END REGION

End Class
