Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars
Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents kpFrame2_51 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_61 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_62 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_63 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_64 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_65 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_72 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_73 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_61 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_62 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_63 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_64 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_65 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_71 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_72 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_73 As ComponentFactory.Krypton.Navigator.KryptonPage

    Friend WithEvents kpFrame2_33 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_33 As ComponentFactory.Krypton.Navigator.KryptonPage

    Friend WithEvents tsmiGCFrame2Nouveau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsGCFrame3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiGCFrame3SupprimerCetteRemise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nbi_SddGeneAuto As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpSelection_SDD5 As ComponentFactory.Krypton.Navigator.KryptonPage

    Friend WithEvents kpSelection_AucunElementSelectionne As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents PanelFrame2Demarrage As DevExpress.XtraEditors.PanelControl
    Friend WithEvents bbiMainMenuParametragesGestionCertificatsEBICS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rtbFrame2DemarrageMessagesBanque As System.Windows.Forms.RichTextBox
    Friend WithEvents lciFrame2DemarrageMessagesBanqueRTB As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsmiGCFrame3SupprimerCetteEcriture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame3AjouterEcriturePrev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame3ModifierCetteEcriture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents kpFrame2_SDD9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_SDD9 As ComponentFactory.Krypton.Navigator.KryptonPage

    Friend WithEvents kpFrame3_SDD9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents nbgPARAPH As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbi_ParaphFichiersEnAttente As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents kpFrame2_PARAPH1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_PARAPH2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_PARAPH1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_PARAPH2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_PARAPH2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents nbi_ParaphHistorique As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesCreationBatch As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents kpSelection_SDD1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tsmiGCFrame2AjouterEcriturePrevisionnelle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2ConvertirEnVirementSEPA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bbiParametrageTresorerie As BarSubItem
    Friend WithEvents bbiParametrageTresorerieParamRappro As BarButtonItem
    Friend WithEvents bbiParametrageTresorerieParamOPCVM As BarButtonItem
    Friend WithEvents bbiParametrageSmartphones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesControlCoherence As BarButtonItem
    Friend WithEvents tsmiGCFrame2CorrectionBicIban As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbFrame2DemarrageContacterBanque As System.Windows.Forms.RichTextBox
    Friend WithEvents lciFrame2DemarrageContacterBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents nbi_TresoRapprochement As DevExpress.XtraNavBar.NavBarItem
End Class
