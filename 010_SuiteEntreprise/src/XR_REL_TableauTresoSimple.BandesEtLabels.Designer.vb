Imports DevExpress.XtraPrinting.BarCode

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports System.Drawing.Imaging
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository

Partial Class XR_REL_TableauTresoSimple
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblIntitule1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTYPE_SOLDE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE1_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE2_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE3_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE4_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE5_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE6_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE7_IMP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIntitule2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIntitule3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne1_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne2_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne3_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne4_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne5_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne6_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne7_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblConsoTotale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTYPE_SOLDE_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIntitule4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE6_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE7_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE1_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE2_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE3_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE4_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE5_IMP_ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComptes_text As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComptes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblColonne7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCours As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTitre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrControl6 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderDebutDetails As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
