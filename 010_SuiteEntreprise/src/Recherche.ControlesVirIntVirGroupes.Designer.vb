Partial Module Recherche
#Region "SelectionVirIntVirGroupes"
    Friend WithEvents lciselectionVirIntVirGroupesSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirIntVirGroupes1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirIntVirGroupes2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionVirIntVirGroupesRubriquesCommunes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirIntVirGroupesBoutonAppliquer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntVirGroupesReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionVirIntVirGroupes As DevExpress.XtraEditors.PanelControl
#End Region
End Module
