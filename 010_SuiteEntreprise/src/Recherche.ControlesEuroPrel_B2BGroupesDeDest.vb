' Declares, as module-level WithEvents fields, the controls of a selection screen: a layout
' control with groups, items and spacers, paired Max and Min text boxes, a group combo box, a
' check box, a button and a panel. Because they live in a Module, each field is one shared
' instance for the whole program, Nothing until assigned, and assigning a new object moves any
' Handles-bound event handlers onto it.
Imports System.IO.File
Imports ADODB
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports System.Data.OleDb
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Module Recherche
    ''' <summary>
    ''' A LayoutControl arranges controls through LayoutControlItem entries grouped in
    ''' LayoutControlGroup entries, so every editor below needs a matching item to be placed on
    ''' screen.
    ''' </summary>
    Friend WithEvents lcselectionEuroPrel_B2BGroupesDeDest As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Bank, recipient code and name each get a Max and a Min text box of the same
    ''' ControlUtil.TextboxAlphaNum type, with a matching LayoutControlItem field declared further
    ''' down.
    ''' </summary>
    Friend WithEvents teselectionEuroPrel_B2BGroupesDeDestBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrel_B2BGroupesDeDestBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrel_B2BGroupesDeDestNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrel_B2BGroupesDeDestNomMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' This combo box is a Krypton toolkit control, not a DevExpress editor, so DevExpress editor
    ''' properties and repository items do not apply to it.
    ''' </summary>
    Friend WithEvents cboselectionEuroPrel_B2BGroupesDeDestGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionEuroPrel_B2BGroupesDeDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem holds no control; it only takes up room inside its layout group.
    ''' </summary>
    Friend WithEvents esiselectionEuroPrel_B2BGroupesDeDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrel_B2BGroupesDeDest3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionEuroPrel_B2BGroupesDeDestRechercherVosDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestBoutonAppliquer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A DevExpress CheckEdit, whose state is read through Checked or EditValue.
    ''' </summary>
    Friend WithEvents ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionEuroPrel_B2BGroupesDeDestAfficherUniquement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BGroupesDeDest4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrel_B2BGroupesDeDest As DevExpress.XtraEditors.PanelControl
End Module
