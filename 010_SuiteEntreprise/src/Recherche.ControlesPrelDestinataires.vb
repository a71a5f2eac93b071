' Declares the fields for one search panel of the Recherche module: a DevExpress layout control
' with its groups, items and spacers, plus the editors it arranges. These are a check box, a
' button, paired Min and Max text boxes, a group combo box and a panel. This part declares the
' fields without creating any instance, so every field stays Nothing until one is assigned.
Imports System.Data.OleDb

Partial Module Recherche

#Region "Champs"

#Region "lcsearchPrelDestinataires"

    ''' <summary>
    ''' WithEvents lets module methods with a Handles clause on these fields attach to the instance
    ''' assigned, and reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents lcsearchPrelDestinataires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cesearchPrelDestinatairesAfficherUniquement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbsearchPrelDestinatairesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The CodePostal fields use the numeric text box type, while the Nom and CodeDestinataire
    ''' fields below use the alphanumeric type.
    ''' </summary>
    Friend WithEvents tesearchPrelDestinatairesCodePostalMax As ControlUtil.TextboxNum
    Friend WithEvents tesearchPrelDestinatairesCodePostalMin As ControlUtil.TextboxNum
    Friend WithEvents tesearchPrelDestinatairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchPrelDestinatairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchPrelDestinatairesCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchPrelDestinatairesCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' This group selector is a Krypton combo box, unlike the DevExpress editors declared around
    ''' it.
    ''' </summary>
    Friend WithEvents cbosearchPrelDestinatairesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cesearchPrelDestinatairesPourLeGroupe As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The layout groups, layout items and empty space items from here down only position editors
    ''' inside lcsearchPrelDestinataires and hold no values themselves.
    ''' </summary>
    Friend WithEvents lcgsearchPrelDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchPrelDestinatairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchPrelDestinatairesCePourLegroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchPrelDestinataires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchPrelDestinatairesCboPourLegroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchPrelDestinataires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchPrelDestinataires4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchPrelDestinatairesRechercherVosDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchPrelDestinatairesCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPrelDestinatairesCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPrelDestinatairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPrelDestinatairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPrelDestinatairesCodePostalMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPrelDestinatairesCodePostalMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPrelDestinatairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchPrelDestinataires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchPrelDestinatairesAfficherUniquement As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Like every field here, this panel control is Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents pcsearchPrelDestinataires As DevExpress.XtraEditors.PanelControl

#End Region

#End Region

End Module
