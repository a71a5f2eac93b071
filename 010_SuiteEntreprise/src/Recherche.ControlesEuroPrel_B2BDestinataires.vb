' Keeps, as module-level fields, the controls of one search panel: a group combo box with its
' check boxes, two min/max text box pairs, an activation button, and the DevExpress layout groups,
' items and spacers that arrange them in a panel. Module members are shared, so the whole program
' works with one set of these controls. WithEvents lets any procedure attach to their events with
' a Handles clause. Each field stays Nothing until code assigns it.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports TurboDLL2.NompropreV4
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports
Imports TurboDLL2.Fichier
''' <summary>
''' Module members are implicitly Shared, so assigning new controls to these fields replaces the
''' references that every reader sees.
''' </summary>
Module Recherche
#Region "EuroPrel_B2BDestinataires"
    Friend WithEvents cbosearchEuroPrel_B2BDestinatairesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cesearchEuroPrel_B2BDestinatairesPourLeGroupe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cesearchEuroPrel_B2BDestinatairesAfficherUniquement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents esisearchEuroPrel_B2BDestinatairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchEuroPrel_B2BDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesCePourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesCboPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchEuroPrel_B2BDestinataires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchEuroPrel_B2BDestinataires4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchEuroPrel_B2BDestinatairesRechercherVosDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These four text boxes are the project's ControlUtil.TextboxAlphaNum type, not DevExpress
    ''' editors, so they take part in the layout only through the LayoutControlItem fields declared
    ''' above.
    ''' </summary>
    Friend WithEvents tesearchEuroPrel_B2BDestinatairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroPrel_B2BDestinatairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroPrel_B2BDestinatairesCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbsearchEuroPrel_B2BDestinatairesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents esisearchEuroPrel_B2BDestinataires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchEuroPrel_B2BDestinatairesAfficherUniquement As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' LayoutControlGroup, LayoutControlItem and EmptySpaceItem objects are shown only once they
    ''' belong to a LayoutControl's item tree, which is why the layout control is kept alongside its
    ''' hosting panel.
    ''' </summary>
    Friend WithEvents pcsearchEuroPrel_B2BDestinataires As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lcsearchEuroPrel_B2BDestinataires As DevExpress.XtraLayout.LayoutControl
#End Region

End Module
