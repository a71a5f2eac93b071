' Declares, as module fields, the DevExpress and Krypton controls of a search panel for
' international transfer beneficiaries. These are a layout control with its groups, items and
' spacers, paired Min and Max text boxes for bank, name and beneficiary code, a group combo box
' with its check box, an activation button and a panel.
Imports DevExpress.XtraBars
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports SuiteEntreprise.BDD
Imports System.Windows.Forms
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ControlUtil
Imports SuiteEntreprise.Outils
Imports TurboDLL.StringUtils
Imports SuiteEntreprise.StringCollectionExtension
Imports SuiteEntreprise.ImportationUtils
Imports SuiteEntreprise.ThreadManager
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Partial Module Recherche


#Region "Search : Virements Internationaux - Beneficiaires"


    ''' <summary>
    ''' Because these are WithEvents fields of a module, each exists once for the whole program. Any
    ''' Handles clause on one of them is rebound whenever a new control is assigned to that field.
    ''' </summary>
    Friend WithEvents lcsearchVirIntBeneficiaires As LayoutControl
    Friend WithEvents sbsearchVirIntBeneficiairesBoutonActiver As SimpleButton
    ''' <summary>
    ''' The TextboxAlphaNum boxes come in Min and Max pairs for the same three criteria, and each
    ''' box has its own LayoutControlItem declared below.
    ''' </summary>
    Friend WithEvents tesearchVirIntBeneficiairesBanqueMax As TextboxAlphaNum
    Friend WithEvents tesearchVirIntBeneficiairesBanqueMin As TextboxAlphaNum
    Friend WithEvents tesearchVirIntBeneficiairesNomMax As TextboxAlphaNum
    Friend WithEvents tesearchVirIntBeneficiairesNomMin As TextboxAlphaNum
    Friend WithEvents tesearchVirIntBeneficiairesCodeBenefMax As TextboxAlphaNum
    Friend WithEvents tesearchVirIntBeneficiairesCodeBenefMin As TextboxAlphaNum
    Friend WithEvents cbosearchVirIntBeneficiairesPourLeGroupe As KryptonComboBox
    ''' <summary>
    ''' The check edit and the combo box are declared as a pair for the same group option, and each
    ''' has its own layout item.
    ''' </summary>
    Friend WithEvents cesearchVirIntBeneficiairesPourLeGroupe As CheckEdit
    Friend WithEvents lcgsearchVirIntBeneficiaires As LayoutControlGroup
    Friend WithEvents esisearchVirIntBeneficiairesSelectionnezVosCriteres As EmptySpaceItem
    Friend WithEvents lcisearchVirIntBeneficiairescePourLeGroupe As LayoutControlItem
    Friend WithEvents esisearchVirIntBeneficiaires3 As EmptySpaceItem
    Friend WithEvents lcisearchVirIntBeneficiairescboPourLeGroupe As LayoutControlItem
    Friend WithEvents esisearchVirIntBeneficiaires1 As EmptySpaceItem
    Friend WithEvents esisearchVirIntBeneficiaires4 As EmptySpaceItem
    Friend WithEvents lcgsearchVirIntBeneficiairesRechercherVosBenef As LayoutControlGroup
    Friend WithEvents lcisearchVirIntBeneficiairesCodeBenefMin As LayoutControlItem
    Friend WithEvents lcisearchVirIntBeneficiairesCodeBenefMax As LayoutControlItem
    Friend WithEvents lcisearchVirIntBeneficiairesNomMin As LayoutControlItem
    Friend WithEvents lcisearchVirIntBeneficiairesNomMax As LayoutControlItem
    Friend WithEvents lcisearchVirIntBeneficiairesBanqueMin As LayoutControlItem
    Friend WithEvents lcisearchVirIntBeneficiairesBanqueMax As LayoutControlItem
    Friend WithEvents lcisearchVirIntBeneficiairesBoutonActiver As LayoutControlItem
    Friend WithEvents esisearchVirIntBeneficiaires2 As EmptySpaceItem
    Friend WithEvents pcsearchVirIntBeneficiaires As PanelControl

#End Region

End Module
