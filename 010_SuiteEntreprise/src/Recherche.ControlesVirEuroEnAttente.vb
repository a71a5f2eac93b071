' Declares, as part of the Recherche module, three DevExpress layout spacer items and one panel
' control for the VirEuroEnAttente search layout.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Partial Module Recherche
    Friend WithEvents esisearchVirEuroEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirEuroEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirEuroEnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' WithEvents lets Handles clauses on this panel follow whatever instance is assigned to the
    ''' field.
    ''' </summary>
    Friend WithEvents pcsearchVirEuroEnAttente As DevExpress.XtraEditors.PanelControl
End Module
