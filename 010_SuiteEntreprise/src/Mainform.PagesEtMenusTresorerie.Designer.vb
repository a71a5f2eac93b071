Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ComponentFactory.Krypton.Navigator
Imports System
Imports System.Data.OleDb


Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents kpFrame2_TRESORAPPRO As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tsmiGCFrame2CreerRegle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents kpFrame3_TRESORAPPRO As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_TRESORAPPRO As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents nbi_TresoGroupeDeCompte As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpSelection_TRESOGROUPECOMPTE As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_TRESOGROUPECOMPTE As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_TRESOGROUPECOMPTE As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents nbi_TresoVirementsEquilibrage As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_TRESOVIREQUI As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_TRESOVIREQUI As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents bbiMainMenuParametragesIntegrationPrevisionelle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbi_TresoHistoVirEqui As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_TRESOHISTOVIREQUI As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_PARAPH1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbi_SOCComptesLibres As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_74 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents bbiMainMenuUtilitairesRemiseDispo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiParametrageIntegrationEcrituresComptables As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesIntegrerLesEcrituresComptables As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsmiGCFrame2IntegrerFichierEcrituresComptables As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nbi_TresoPlacementExcedent As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_TRESOPLACEMENT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_TRESOPLACEMENT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_TRESOPLACEMENT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_TRESOVIREQUI As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents bbiMainMenuUtilitairesDiagnosticParapheur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsmiGCFrame2DiagnosticParapheur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2RemiseADispo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bbiMainMenuUtilitairesControleCoherenceBicIban As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemCorrectionControle As DevExpress.XtraBars.BarSubItem
    Friend WithEvents acNouvelleValidation As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents tsmiGCFrame2AjoutPieceJointe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ValiderRefuserFlux As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ValiderFlux As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2RefuserFlux As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents beiStatusBarTSS_LINKER As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMarqueeProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents kpSelection_61 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents bbiParametrageParapheur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents beiStatusBarTss_LinkerRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbi_TresoHistoPlacementExcedent As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_TRESOHISTOPLACEMENT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_TRESOHISTOPLACEMENT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_TRESOHISTOPLACEMENT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_65 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tsmiGCFrame2ControlePreliminaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nbi_TransJournalTransmission As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_66 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_66 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_66 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents bgwUpdateDevise As System.ComponentModel.BackgroundWorker
    Friend WithEvents acSynchronisationProfilsXML As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents acProblemeValnotra As DevExpress.XtraBars.Alerter.AlertControl


End Class
