' Declares, as fields of the Recherche module, the controls of a criteria panel: Min/Max text
' boxes for beneficiary code, name and bank, a group combo box with its check box, an activation
' button, and the layout groups, items and empty spaces that place them. Nothing here creates or
' arranges the controls, so each field stays Nothing until some code assigns it.
Imports System.Reflection
Imports ControlUtil
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab
Imports Microsoft.Office.Interop
Imports ComponentFactory.Krypton.Toolkit
Imports SuiteEntreprise.Bases
Imports SuiteEntreprise.ClassComptabilite
Imports SuiteEntreprise.Outils.Fichiers
Imports SuiteEntreprise.Outils.Validation


Partial Module Recherche

    ''' <summary>
    ''' WithEvents means any method with a Handles clause on one of these fields is attached to
    ''' whatever control the field currently holds. Assigning a new control to the field moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents pcsearchEuroVirBeneficiaires As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lcsearchEuroVirBeneficiaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbsearchEuroVirBeneficiairesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each criterion has a Min/Max pair of ControlUtil.TextboxAlphaNum boxes. These declarations
    ''' do not ensure that a Min value sorts before its Max.
    ''' </summary>
    Friend WithEvents tesearchEuroVirBeneficiairesBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroVirBeneficiairesBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroVirBeneficiairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroVirBeneficiairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroVirBeneficiairesCodeBeneficiaireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroVirBeneficiairesCodeBeneficiaireMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' The group combo box is a Krypton control, while its companion check box is a DevExpress
    ''' CheckEdit, so the two are driven through different control APIs.
    ''' </summary>
    Friend WithEvents cbosearchEuroVirBeneficiairesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cesearchEuroVirBeneficiairesCePourLeGroupe As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Each LayoutControlItem that follows stands for one of the editors above within the
    ''' LayoutControl's groups.
    ''' </summary>
    Friend WithEvents lcgsearchEuroVirBeneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchEuroVirBeneficiairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchEuroVirBeneficiairesCePourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchEuroVirBeneficiaire3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchEuroVirBeneficiairesCboPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchEuroVirBeneficiaire1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchEuroVirBeneficiaire4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchEuroVirBeneficiairesRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchEuroVirBeneficiairesCodeBenefMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroVirBeneficiairesCodeBenefMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroVirBeneficiairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroVirBeneficiairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroVirBeneficiairesBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroVirBeneficiairesBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroVirBeneficiairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The numbered EmptySpaceItem fields and the one named for selecting criteria only take up
    ''' space in the layout and hold no input.
    ''' </summary>
    Friend WithEvents esisearchEuroVirBeneficiaire2 As DevExpress.XtraLayout.EmptySpaceItem

End Module
