''' <summary>
''' The treasury grids built on demand (surplus placements and their history, made by
''' CreerGrilleTRESO_PLACEMENT_EXCEDENT and CreerGrilleTRESO_HISTORIQUE_PLACEMENT_EXCEDENT when
''' they have no parent yet) and the three treasury jobs FormAttenteUtilisateur3 follows and
''' collects (reconciliation, balancing transfers, surplus placements).
''' </summary>
Partial Module DataGrid1
    Friend WithEvents gcFrame2TresoreriePlacementExcedent As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcFrame2TresorerieHistoriquePlacement As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TresorerieHistoriquePlacement As DevExpress.XtraGrid.Views.Grid.GridView
    Public threadClsRapprochementAutomatique As ThreadRapprochementEcriture
    Public threadClsVirementsEquilibrageAutomatique As ThreadVirementsEquilibrage
    Public threadClsPlacementExcedentAutomatique As ThreadPlacementExcedent
End Module
