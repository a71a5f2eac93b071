' Declares the pieces of a DevExpress XtraReport that lays out Depenses and Recettes figures,
' along with the data it keeps between steps. The layout is held in bands: a detail band, a page
' header and footer, group header and footer bands, and several nested detail report bands. Each
' nested band owns a detail band, and some of those hold XRTable grids made of cells for amounts,
' percentages and labels. Non-visual state sits beside them: one DataView, a start and end date,
' and two DataRow arrays that split rows into Depenses and Recettes. No method appears among these
' declarations, so nothing here sets any value or decides which band is shown.
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_Quota
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le Concepteur de Rapport
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend WithEvents, so code in the same assembly can reach it and a
    ''' handler can attach to its events with a Handles clause; renaming a field breaks any Handles
    ''' clause that names it.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDates As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Three group header bands, named Espace, Previsionnel and Selection, are declared at report
    ''' level, apart from the Depenses and Recettes group bands further down.
    ''' </summary>
    Friend WithEvents GroupHeaderEspace As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderPrevisionnel As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Each DetailReportBand is a nested report with its own data and detail band, and each is
    ''' declared together with a DetailBand whose name is the same minus the "Report" part, for
    ''' example DetailReport_Depenses with Detail_Depenses.
    ''' </summary>
    Friend WithEvents DetailReport_Depenses As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Depenses As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport_Depenses_Montant_Only As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Depenses_Montant_Only As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_Recettes As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Recettes As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Depenses and Recettes each get a matching group header and group footer band.
    ''' </summary>
    Friend WithEvents GroupHeaderDepenses As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterDepenses As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReport_Depenses_Montant_Et_Pourcentage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Depenses_Montant_Et_Pourcentage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_Recettes_Montant_Et_Pourcentage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Recettes_Montant_Et_Pourcentage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_Recettes_Montant_Only As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Recettes_Montant_Only As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderRecettes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterRecettes As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' xrtMPRecettes has one row, XrTableRow1, and nineteen cell fields: a Banque cell, eight
    ''' Pourcentage and Montant pairs numbered 1 to 8, and a total for each of the two measures. The
    ''' order of the declarations does not fix the column order inside the row.
    ''' </summary>
    Friend WithEvents xrtMPRecettes As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tcRecettes_MP_Banque As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Pourcentage8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_Montant8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_MontantTOTAL As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MP_PourcentageTOTAL As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' xrtMORecettes holds only amounts: a Banque cell, Montant cells 1 to 8 and one MontantTOTAL,
    ''' ten cells in all on XrTableRow2.
    ''' </summary>
    Friend WithEvents xrtMORecettes As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tcRecettes_MO_Banque As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_Montant8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_MO_MontantTOTAL As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The label table xrtLibRecettes has a Banque cell and label cells numbered 1 to 6, while the
    ''' amount and percentage sets run from 1 to 8.
    ''' </summary>
    Friend WithEvents xrtLibRecettes As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_Banque As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcLIB_GROUPE_OPE_CREDIT_6 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' These six Depenses percentage cells (4 to 8 and TOTAL) are declared on their own, with no
    ''' table or row field of theirs among these declarations.
    ''' </summary>
    Friend WithEvents tcDepenses_PO_Pourcentage4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcDepenses_PO_Pourcentage5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcDepenses_PO_Pourcentage6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcDepenses_PO_Pourcentage7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcDepenses_PO_Pourcentage8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcDepenses_PO_PourcentageTOTAL As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The pourcentage-only Recettes band is paired with xrtPORecettes, which mirrors the MO table
    ''' but with percentages: a Banque cell, Pourcentage 1 to 8 and a PourcentageTOTAL.
    ''' </summary>
    Friend WithEvents DetailReport_Recettes_Pourcentage_Only As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_Recettes_Pourcentage_Only As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents xrtPORecettes As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tcRecettes_PO_Banque As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_Pourcentage8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tcRecettes_PO_PourcentageTOTAL As DevExpress.XtraReports.UI.XRTableCell

#Region "Variables"

    ''' <summary>
    ''' A DataView gives a filtered and sorted view over a DataTable. It stays Nothing until
    ''' something assigns it, and none of these lines does.
    ''' </summary>
    Private viewDataView As DataView

#End Region

#Region "Propriétés publiques"

    ''' <summary>
    ''' Despite the region name, these are public fields, not properties. Any code holding the
    ''' report can set them directly, nothing here validates them, and until they are assigned they
    ''' hold the default Date value.
    ''' </summary>
    Public dtDebut As Date
    Public dtFin As Date

#End Region

#Region "Propriétés protégées"

    ''' <summary>
    ''' The field is Private, so only this class's code can reach it. It is Nothing until assigned,
    ''' and looping over it or reading its Length before then throws a NullReferenceException.
    ''' </summary>
    Private drDataRowDepenses() As DataRow

    ''' <summary>
    ''' This is the Recettes counterpart of drDataRowDepenses. It follows the same rules: it is
    ''' Nothing until assigned, and being an array it has a fixed length once it is created.
    ''' </summary>
    Private drDataRowRecettes() As DataRow

#End Region

End Class
