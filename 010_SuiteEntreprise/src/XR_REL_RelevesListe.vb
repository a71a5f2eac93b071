' Declares the bands and labels of a DevExpress XtraReport and releases its component container
' when the report is disposed. The bands are a page header, four group headers, five nested detail
' report bands, each field of which is followed by a DetailBand field, five group footers and a
' page footer. Most row and total labels come in pairs suffixed 1 and 2. Several of them also have
' a variant named Equivalent, and the group headers and nested details are split into "with" and
' "without" equivalent variants. Two private DataView fields sit alongside the controls and are
' not disposed here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_RelevesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Container for non-visual components owned by the report. It can still be Nothing when
    ''' Dispose runs, so Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets event handlers be attached to these controls through Handles clauses.
    ''' Assigning a new instance to any of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Labels with suffix 1 and suffix 2 mirror each other field for field. A change to one set
    ''' usually needs the matching change in the other.
    ''' </summary>
    Friend WithEvents lblECR_DATEOPE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_LIBELLE_ECR_REF_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_MONTANT_TRANSMIS_D1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_MONTANT_TRANSMIS_C1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_NUMPIECE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEOPE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_LIBELLE_ECR_REF_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_NUMPIECE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_MONTANT_TRANSMIS_D2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_MONTANT_TRANSMIS_C2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_MONTANT_TRANSMIS_Equivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_COMPL_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_COMPL_2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Page header and footer bands print on every page, whereas group headers and footers print
    ''' once per group.
    ''' </summary>
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSociete As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The TextN labels and their numbers have no meaning of their own. What each one shows depends
    ''' on the layout assigned to it, not on its name.
    ''' </summary>
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblstrLibelleCompte_strNomAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoldestrDateDebut As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblstrSoldeDebutstrDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDebit_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCredit_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalDebit_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalCredit_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalDebit_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalCredit_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoldeFin_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoldeFin_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoldeEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XRPageInfo prints page information, such as the page number, that the report engine supplies
    ''' while rendering.
    ''' </summary>
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' These four group header bands, like the five group footers below, are separate fields. Their
    ''' order here has no effect on the order in which they print.
    ''' </summary>
    Friend WithEvents GroupHeaderEcritures_AVEC_EQUIVALENT As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderEcritures_SANS_EQUIVALENT As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSoldeEquivalent As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSociete As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    ''' <summary>
    ''' A DetailReportBand is a nested report with its own data source and detail band. Each one
    ''' declared here is followed by the DetailBand field that holds its rows.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEcritures_SANS_EQUIVALENT As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEcritures_AVEC_EQUIVALENT As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEcritures_Complementaires As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEcritures_Commentaires As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailAucune_Ecriture As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterTotal_ As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterTotalEquivalent_ As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterSolde As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterSoldeEquivalent As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl8 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' An XRCrossBandBox draws a single frame that runs from a start band to an end band. Moving or
    ''' removing either band changes the frame.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    ''' <summary>
    ''' At class level, Dim declares these DataView fields as Private. Dispose does not release
    ''' them.
    ''' </summary>
    Dim viewDataView As DataView
    Dim viewDataViewOpe As DataView

    ''' <summary>
    ''' This attribute makes the debugger step over Dispose as non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, that is, on an explicit
        ' Dispose call. Finalizer runs must not touch other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base XtraReport cleanup runs on both paths, after the container has been released,
        ' so the report's own resources are always freed.
        MyBase.Dispose(disposing)
    End Sub
End Class
