' Declares, as fields of the Module Recherche, the controls of the selectionVirEuroGroupeDeBenef
' panel: a DevExpress LayoutControl holding a Krypton combo box, three Min/Max pairs of
' ControlUtil text boxes (Banque, CodeBenef, Nom), a button, layout groups and empty spaces. Being
' WithEvents, each field stays Nothing until a control is assigned, and Handles clauses on it
' follow whatever instance it currently holds.
Imports ComponentFactory.Krypton.Navigator
Imports System.Data.SqlClient
Imports TurboDLL.MessageInformation
Imports ClassImpression
Imports Newtonsoft.Json

Partial Module Recherche

    ''' <summary>
    ''' The layout control positions every lci item below; each item wraps the control whose name
    ''' shares its suffix.
    ''' </summary>
    Friend WithEvents lcselectionVirEuroGroupeDeBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents teselectionVirEuroGroupeDeBenefBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirEuroGroupeDeBenefBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionVirEuroGroupeDeBenefBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionVirEuroGroupeDeBenefCodeBenefMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirEuroGroupeDeBenefCodeBenefMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirEuroGroupeDeBenefNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirEuroGroupeDeBenefNomMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' This combo box comes from the Krypton toolkit, unlike the DevExpress editors beside it.
    ''' </summary>
    Friend WithEvents cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionVirEuroGroupeDeBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirEuroGroupeDeBenefSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirEuroGroupeDeBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirEuroGroupeDeBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A second group separate from lcgselectionVirEuroGroupeDeBenef, holding the CodeBenef, Nom
    ''' and Banque items and the button's item.
    ''' </summary>
    Friend WithEvents lcgselectionVirEuroGroupeDeBenefRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirEuroGroupeDeBenefCodeBenefMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroGroupeDeBenefCodeBenefMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroGroupeDeBenefBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroGroupeDeBenefNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroGroupeDeBenefNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroGroupeDeBenefBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroGroupeDeBenefBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionVirEuroGroupeDeBenef As DevExpress.XtraEditors.PanelControl
End Module
