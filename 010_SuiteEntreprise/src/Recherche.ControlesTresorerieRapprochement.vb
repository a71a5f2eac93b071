' Declares the module-level control references for a selection and search panel: a DevExpress
' layout control with its root group and host panel, check editors, lookup editors, labels, a
' limit combo box and a search text box, each placed through numbered layout items. The shown code
' holds declarations only. Because the module is partial, these fields join the rest of the
' module's members, and any code in the assembly can reach them through Friend scope.
Imports DevExpress.XtraTab
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Drawing
Imports System.Math

Imports System.Net.Mail
Imports SuiteEntreprise.Ressources.Scripts
Imports DevExpress.XtraEditors
Imports SuiteEntreprise.Ressources
Imports DevExpress.Utils
Imports DevExpress.XtraLayout

Imports ADODB
Imports DevExpress.XtraEditors.Controls
Partial Module Recherche

#Region "Tresorerie - Ecriture non rapprochée"
    ''' <summary>
    ''' Module members are shared, so each of these references exists once per application. Each
    ''' stays Nothing until a control is assigned. Because they are WithEvents, assigning a control
    ''' connects any Handles-clause handlers written for the field, and reassigning the field
    ''' detaches those handlers from the previous instance.
    ''' </summary>
    Friend WithEvents lcselectionTresorerie_Rapprochement As LayoutControl
    Friend WithEvents lcgselectionTresorerie_Rapprochement As LayoutControlGroup
    Friend WithEvents pcselectionTresorerie_Rapprochement As PanelControl

    '###############################################################################################################################################
    Friend WithEvents CheckEditRegroupementParTypeOpe As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A check editor shows inside a LayoutControl only after a layout item's Control property
    ''' refers to it, so declaring it here does not place it.
    ''' </summary>
    Friend WithEvents CheckEditRegroupementParCompte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditInclureToutEcritureNonRapprochee As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditAfficherEcritureRapprocheeAutomatiquement As DevExpress.XtraEditors.CheckEdit
    '################################################################################################################################################
    Friend WithEvents lcSelectionTresorerieRapprochement1 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The numeric suffixes on these layout items imply no order; where an item appears depends on
    ''' how it is added to a group, not on its name.
    ''' </summary>
    Friend WithEvents lcSelectionTresorerieRapprochement2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcSelectionTresorerieRapprochement3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcSelectionTresorerieRapprochement4 As DevExpress.XtraLayout.LayoutControlItem

    '###############################################################################################################################################
    Friend WithEvents lueSelectionTresorerieRapprochementCompte As LookUpEdit
    ''' <summary>
    ''' LookUpEdit reports its selection through EditValue, which is Nothing while no row is chosen,
    ''' so code that reads these editors must handle that case.
    ''' </summary>
    Friend WithEvents lueSelectionTresorerieRapprochementBanque As LookUpEdit
    Friend WithEvents lueSelectionTresorerieRapprochementSociete As LookUpEdit
    '################################################################################################################################################

    Friend WithEvents lcSelectionTresorerieRapprochement5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcSelectionTresorerieRapprochement6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcSelectionTresorerieRapprochement7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditInclureEcrNonAffectees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcSelectionTresorerieRapprochement9 As DevExpress.XtraLayout.LayoutControlItem
    '################################################################################################################################################################################################################################
    Friend WithEvents lbl_Tresorerie_Rapprochement_NbEcritureRealisee As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' LabelControl only displays its Text and takes no input, so these two labels can show values
    ''' but cannot collect them.
    ''' </summary>
    Friend WithEvents lbl_Tresorerie_Rapprochement_NbEcriturePrevisionelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcSelectionTresorerieRapprochement8 As DevExpress.XtraLayout.LayoutControlItem
    '################################################################################################################################################################################################################################

    Friend WithEvents lcSelectionTresorerieRapprochement10 As DevExpress.XtraLayout.LayoutControlItem
    '########################################################################################################################################################################################################################################################################################
    Friend WithEvents PanelRechercheRappro As System.Windows.Forms.Panel
    Friend WithEvents LcRecherche As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' ComboBoxEdit returns its choice through EditValue or Text, and with the default text edit
    ''' style a user can type a value that is not in Properties.Items.
    ''' </summary>
    Friend WithEvents CboLimiteAnalyse As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' These labels are System.Windows.Forms controls rather than DevExpress LabelControl, so
    ''' DevExpress skins do not restyle them the way they restyle the labels above.
    ''' </summary>
    Friend WithEvents LblLimiteAnalyse As System.Windows.Forms.Label
    Friend WithEvents LblRechercheRappro As System.Windows.Forms.Label
    '##################################################################################################################################################################################################
    Friend WithEvents txtSelectionTresorerieRapprochementRecherche As DevExpress.XtraEditors.TextEdit
#End Region

End Module
