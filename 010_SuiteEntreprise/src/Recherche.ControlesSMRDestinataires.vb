' Declares, as fields of the Recherche module, the controls of one search panel: a DevExpress
' layout control with two layout groups, three pairs of min/max text boxes, a Krypton combo box, a
' check box, an activate button and empty-space spacers. Every field is Friend and WithEvents, so
' any code in the assembly can reach these controls, and a Handles-clause handler moves to each
' new instance assigned to its field. Nothing here creates the controls, so each field stays
' Nothing until it is assigned.
Imports ADODB

Partial Module Recherche

#Region "Variables"
    ''' <summary>
    ''' Layout host; each LayoutControlItem below wraps one editor for placement inside it.
    ''' </summary>
    Friend WithEvents lcsearchSMRDestinataires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbsearchSMRDestinatairesBoutonActiver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The ControlUtil text boxes come in Max/Min pairs for three criteria, and each pair is
    ''' declared Max first.
    ''' </summary>
    Friend WithEvents tesearchSMRDestinatairesBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchSMRDestinatairesBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchSMRDestinatairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchSMRDestinatairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchSMRDestinatairesCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchSMRDestinatairesCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' This combo box is the only Krypton control; the rest come from DevExpress or ControlUtil.
    ''' </summary>
    Friend WithEvents cbosearchSMRDestinatairesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cesearchSMRDestinatairesCePourLeGroupe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgsearchSMRDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchSMRDestinatairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchSMRDestinatairesCePourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The numbered spacers run 1 to 4, but their declaration order does not follow those numbers.
    ''' </summary>
    Friend WithEvents esisearchSMRDestinataire3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchSMRDestinatairesCboPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchSMRDestinataire1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchSMRDestinataire4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchSMRDestinatairesRechercherVosDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchSMRDestinatairesCodeDestMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchSMRDestinatairesCodeDestMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchSMRDestinatairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchSMRDestinatairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchSMRDestinatairesBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchSMRDestinatairesBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchSMRDestinatairesBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchSMRDestinataire2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchSMRDestinataires As DevExpress.XtraEditors.PanelControl
#End Region

End Module
