' Declares the controls of a beneficiary search form as WithEvents fields of the Recherche module.
' They cover minimum and maximum text boxes for beneficiary code, name and bank, a group check box
' with a combo box, an activate button, and the DevExpress layout groups, items and empty spaces
' that arrange them, plus a panel. Because these are module fields, each control has one shared
' instance for the whole assembly.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ControlUtil
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports TurboDll
Imports ClassImpression
Imports ComponentFactory.Krypton.Toolkit



Partial Module Recherche
    '====================================================================================================
    '----------------------------Code searchMT101Beneficiaires-------------------------------------------
    '====================================================================================================

    Friend WithEvents lcsearchMT101Beneficiaires As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' With WithEvents, assigning a new control to a field moves any Handles-clause handlers from
    ''' the old instance to the new one.
    ''' </summary>
    Friend WithEvents sbsearchMT101BeneficiairesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each criterion (bank, name, beneficiary code) uses a Max and Min pair of TextboxAlphaNum
    ''' fields.
    ''' </summary>
    Friend WithEvents tesearchMT101BeneficiairesBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchMT101BeneficiairesBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchMT101BeneficiairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchMT101BeneficiairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchMT101BeneficiairesCodeBenefMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchMT101BeneficiairesCodeBenefMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' The combo box and the check edit share the PourLeGroupe suffix, and each has its own layout
    ''' item.
    ''' </summary>
    Friend WithEvents cbosearchMT101BeneficiairesPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cesearchMT101BeneficiairesPourLeGroupe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgsearchMT101Beneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items only hold positions in the layout and own no editor.
    ''' </summary>
    Friend WithEvents esisearchMT101BeneficiairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchMT101BeneficiairescePourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchMT101Beneficiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchMT101BeneficiairescboPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchMT101Beneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchMT101Beneficiaires4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchMT101BeneficiairesRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each layout control item carries the name of the editor it hosts, so the editor and its
    ''' layout item can be matched by suffix.
    ''' </summary>
    Friend WithEvents lcisearchMT101BeneficiairesCodeBenefMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchMT101BeneficiairesCodeBenefMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchMT101BeneficiairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchMT101BeneficiairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchMT101BeneficiairesBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchMT101BeneficiairesBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchMT101BeneficiairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchMT101Beneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchMt101Beneficiaires As DevExpress.XtraEditors.PanelControl
End Module
