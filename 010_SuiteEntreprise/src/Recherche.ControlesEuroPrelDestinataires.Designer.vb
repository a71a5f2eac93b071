Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Menu
Imports ControlUtil

Imports System.Drawing
Imports System.Windows.Forms

Partial Module Recherche

#Region "Déclaration des controls"

#Region "Rechercher les prélèvements par Destinataires"

    Friend WithEvents pcsearchEuroPrelDestinataires As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lcsearchEuroPrelDestinataires As DevExpress.XtraLayout.LayoutControl

    Friend WithEvents lcisearchEuroPrelDestinatairesAfficherUniquement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cesearchEuroPrelDestinatairesAfficherUniquement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbsearchEuroPrelDestinatairesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tesearchEuroPrelDestinatairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroPrelDestinatairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroPrelDestinatairesCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroPrelDestinatairesCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents lcgsearchEuroPrelDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchEuroPrelDestinatairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchEuroPrelDestinatairesCePourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelDestinatairesCboPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchEuroPrelDestinataires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchEuroPrelDestinataires4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchEuroPrelDestinatairesRechercherVosDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchEuroPrelDestinatairesCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelDestinatairesCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelDestinatairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelDestinatairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrelDestinatairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchEuroPrelDestinataires2 As DevExpress.XtraLayout.EmptySpaceItem

#End Region

#End Region

End Module
