' Declares module-level fields for a client search panel: text editors in min/max pairs for postal
' code, third-party reference, name and client code, an activation button, a panel, and DevExpress
' layout items that position each control. Because the fields are WithEvents, other parts of this
' partial module can attach handlers to them through Handles clauses.
Partial Module Recherche
    
    ''' <summary>
    ''' Each Max editor pairs with the Min editor of the same criterion to give the upper bound of a
    ''' range.
    ''' </summary>
    Friend WithEvents tesearchPortClientsCodePostalMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesearchPortClientsReferenceTireMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesearchPortClientsNomMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesearchPortClientsCodeClientMax As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Being WithEvents, its Click can be handled with a Handles clause.
    ''' </summary>
    Friend WithEvents sbsearchPortClientsActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tesearchPortClientsCodePostalMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesearchPortClientsCodeClientMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesearchPortClientsNomMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesearchPortClientsReferenceTireMin As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Group of layout items, one LayoutControlItem per editor or button.
    ''' </summary>
    Friend WithEvents lcgsearchPortClients As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchPortClientsNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPortClientsCodeClientMin As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty space items add padding within the layout group.
    ''' </summary>
    Friend WithEvents esisearchPortClients1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchPortClientsReferenceTireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPortClientsCodePostalMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPortClientsActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchPortClientsSelectionnez As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchPortClientsCodeClientMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPortClientsNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPortClientsReferenceTireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchPortClientsCodePostalMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcsearchPortClients As DevExpress.XtraEditors.PanelControl
End Module
