Imports System.ComponentModel
Imports DevExpress.XtraNavBar

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents kpFrame3_SMR2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_SMR3 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_SMR6 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_SMR7 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_SMR8 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSearch_SMR1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSearch_SMR2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_SMR3 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_SMR4 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_SMR6 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents nbi_SmrGenerationAutomatique As NavBarItem
    Friend WithEvents kpSelection_SMR7 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame2_SMR8 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_SMR5 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents tsmiGCFrame2DRENouveau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2DREModifier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2DRESupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2DRESupprimerDeLaRemise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nbi_SmrInfosComplementaires As NavBarItem
    Friend WithEvents kpFrame2_SMR9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSearch_SMR9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpSelection_SMR9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents kpFrame3_SMR9 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiMainMenuRenewCertLog As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuRenewCertMat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuParametrageEBICSavance As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsmiGCFrame2SMRRepresenterDRE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgwEllisphereSynchroGlobale As BackgroundWorker
    Friend WithEvents tsmiGCFrame2AjouterEcriturePrevDepuisEcriture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2AjouterVirementDepuisEcriture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame3AjouterEcriturePrevDepuisEcriture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2DeplacerVers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGCFrame2DecouperCeFichier As System.Windows.Forms.ToolStripMenuItem

End Class
