Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit

Partial Module Recherche

    Friend WithEvents lcselectionPrelGroupeDeDest As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbselectionPrelGroupeDeDestBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionPrelGroupeDeDestCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionPrelGroupeDeDestCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionPrelGroupeDeDestNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionPrelGroupeDeDestNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionPrelGroupeDeDestSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionPrelGroupeDeDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPrelGroupeDeDestSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPrelGroupeDeDest2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPrelGroupeDeDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionPrelGroupeDeDestRechercherVosDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionPrelGroupeCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelGroupeCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelGroupeBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelGroupeNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPrelGroupeNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceselectionPrelGroupeDeDestAfficherPrelAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionPrelGroupeDeDestAfficherPrelAuto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionPrelGroupeDeDest As DevExpress.XtraEditors.PanelControl
End Module
