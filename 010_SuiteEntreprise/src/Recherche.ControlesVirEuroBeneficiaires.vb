' Declares the controls of one search panel as module-level WithEvents fields of the Recherche
' module: a layout control, three pairs of Min/Max text boxes, a combobox and check box sharing
' the PourLeGroupe suffix, and an activation button. Layout groups, items and empty spaces
' position these controls. Nothing here creates, places or wires them.
Imports System.Data.SqlClient
Imports TurboDLL
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Module Recherche

    ''' <summary>
    ''' Because this is a module field, there is one instance shared across the whole program.
    ''' WithEvents means that assigning a new object moves any Handles bindings onto it.
    ''' </summary>
    Friend WithEvents lcsearchVirEuroBeneficiaires As DevExpress.XtraLayout.LayoutControl

#Region "Boutons"

    Friend WithEvents sbsearchVirEuroBeneficiairesBoutonActiver As DevExpress.XtraEditors.SimpleButton

#End Region

#Region "Champs de saisie"

    ''' <summary>
    ''' These text boxes come in Max/Min pairs for three criteria, all typed as
    ''' ControlUtil.TextboxAlphaNum rather than a DevExpress editor.
    ''' </summary>
    Friend WithEvents tesearchVirEuroBeneficiairesBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirEuroBeneficiairesBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirEuroBeneficiairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirEuroBeneficiairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirEuroBeneficiairesCodeBenefMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirEuroBeneficiairesCodeBenefMin As ControlUtil.TextboxAlphaNum

#End Region

#Region "Combobox"

    ''' <summary>
    ''' This combobox comes from the Krypton toolkit, while the other editors here are DevExpress
    ''' controls.
    ''' </summary>
    Friend WithEvents cbosearchVirEuroBeneficiairesPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox

#End Region

#Region "Case à cocher"

    ''' <summary>
    ''' This check edit shares its PourLeGroupe suffix with the combobox above, and each has its own
    ''' layout item.
    ''' </summary>
    Friend WithEvents cesearchVirEuroBeneficiairesPourLeGroupe As DevExpress.XtraEditors.CheckEdit

#End Region

#Region "Layout Control"

    ''' <summary>
    ''' Each LayoutControlItem declared below pairs with one editor or button by name. The
    ''' EmptySpaceItems only reserve space in the layout.
    ''' </summary>
    Friend WithEvents lcgisearchVirEuroBeneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchVirEuroBeneficiairesSelectionVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchVirEuroBeneficiairesCePourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirEuroBeneficiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchVirEuroBeneficiairesCboPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirEuroBeneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirEuroBeneficiaires4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchVirEuroBeneficiairesRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchVirEuroBeneficiairesCodeBenefMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirEuroBeneficiairesCodeBenefMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirEuroBeneficiairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirEuroBeneficiairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirEuroBeneficiairesBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirEuroBeneficiairesBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirEuroBeneficiairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirEuroBeneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem

#End Region

#Region "Panel Control"

    ''' <summary>
    ''' This is a DevExpress panel control declared alongside the layout control.
    ''' </summary>
    Friend WithEvents pcsearchVirEuroBeneficiaires As DevExpress.XtraEditors.PanelControl

#End Region

End Module
