' Declares module-level DevExpress layout fields: two layout control groups, three layout control
' items, two empty space items and a panel control. Because they sit in a module, each field is a
' single shared instance, and WithEvents lets Handles clauses attach to their events.
Partial Module Recherche

    Friend WithEvents lcgselectionVirEuroVirGroupes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirEuroVirGroupesSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirEuroVirGroupes1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirEuroVirGroupes2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionVirEuroVirGroupesRubriquesCommunes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirEuroVirGroupesBoutonAppliquer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirEuroVirGroupesReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionVirEuroVirGroupes As DevExpress.XtraEditors.PanelControl
End Module
