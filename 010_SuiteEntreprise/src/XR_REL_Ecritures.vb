' Declares the designer half of a DevExpress XtraReport that lists journal entries with debit and
' credit columns. The fields hold the report's structure: page header and footer bands, a company
' group header and other group headers, the main Detail band, six DetailReport bands each paired
' with its own Detail band, a group footer, and a report footer with totals. Dispose releases the
' designer's component container before the base report cleans up. Every band and label is
' declared WithEvents, so other code can attach Handles clauses to them. Two private DataView
' fields close the class.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_Ecritures
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Le rapport remplace Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Cleanup runs only on the explicit Dispose path (disposing True), not during
        ' finalization, and only when the designer actually created a container; disposing the
        ' container disposes every component registered in it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last and runs whether or not disposing is True, so XtraReport always
        ' releases its own resources after the container is gone.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Rapport
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The main detail band of the report, which is separate from the six Detail_n bands nested
    ''' inside the DetailReport_n bands declared below.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Labels sharing a numeric suffix form parallel sets over the same column names: ECR_DATEOPE,
    ''' ECR_DATEVAL, ECR_NUMPIECE, LIBREF, Debit and Credit. Sets 2 and 4 add ECR_PREV, and sets 3
    ''' and 4 add Francs, so set 4 is the widest.
    ''' </summary>
    Friend WithEvents lblDebit1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLIBREF_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_NUMPIECE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEOPE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEOPE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLIBREF_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_NUMPIECE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_PREV_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_NUMPIECE_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEOPE_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLIBREF_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFrancs3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEOPE_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_NUMPIECE_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLIBREF_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_PREV_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFrancs4 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' These are the only labels with suffixes 5 and 6, which matches the count of DetailReport_5
    ''' and DetailReport_6 declared further down.
    ''' </summary>
    Friend WithEvents lblECR_COMPL_5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_COMPL_6 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' TextN labels carry only their designer numbering; their role can only be read from where the
    ''' layout places them.
    ''' </summary>
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPeriode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompteAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Each lblRecherche label has a GroupHeaderRecherche band with the same suffix (Montant,
    ''' DateOperation, DateValeur, NumeroPiece, TypeOperation, TypeOperationGroupe), giving six
    ''' label and band pairs.
    ''' </summary>
    Friend WithEvents lblRechercheMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheDateOperation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheDateValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheNumeroPiece As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheTypeOperation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheTypeOperationGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The underscore forms (lblDebit_1 to lblDebit_4, lblCredit_1 to lblCredit_4) are distinct
    ''' fields from lblDebit1 to lblDebit4 and lblCredit1 to lblCredit4 above. Editing one does not
    ''' affect the other, so check the exact spelling before changing either.
    ''' </summary>
    Friend WithEvents lblCredit_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The only group footer band, GroupFooter7. Its number does not follow the group headers,
    ''' which are numbered 1 to 4.
    ''' </summary>
    Friend WithEvents GroupFooter7 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' Totals labels for the report footer. lvlSommeCredit keeps its lvl prefix, so any code that
    ''' refers to it must use that exact name.
    ''' </summary>
    Friend WithEvents lblSommeDebit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbTotalEcritures As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lvlSommeCredit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' Numbered group headers, listed from 4 down to 1. The order in which the fields are declared
    ''' does not set the nesting order of the groups.
    ''' </summary>
    Friend WithEvents GroupHeader_4 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader_3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader_2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Group headers for the search criteria, one for each lblRecherche label declared above.
    ''' </summary>
    Friend WithEvents GroupHeaderRechercheTypeOperationGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheTypeOperation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheNumeroPiece As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheDateValeur As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheDateOperation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheMontant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSociete As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Each DetailReport_n band owns the Detail_n band that follows it, so the report holds six
    ''' nested detail reports numbered 1 to 6.
    ''' </summary>
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_5 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_5 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_6 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_6 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A page-info control rather than a plain label; it shows generated values such as page
    ''' numbers instead of bound data.
    ''' </summary>
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Cross-band boxes draw one frame that spans from one band to another; five are declared,
    ''' numbered 1 to 5.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    ''' <summary>
    ''' A group header without a suffix, which is separate from GroupHeader_1 to GroupHeader_4 and
    ''' from the search and company group headers.
    ''' </summary>
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand

    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox

    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox

    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox

    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox

    ''' <summary>
    ''' Dim at class level makes this field Private, and unlike the designer fields it is not
    ''' WithEvents. Together with viewDataViewOpe below, it is the only state in this class that is
    ''' not a band or a control.
    ''' </summary>
    Dim viewDataView As DataView

    'valeur des paramètres envoyés au rapport

    Dim viewDataViewOpe As DataView

End Class
