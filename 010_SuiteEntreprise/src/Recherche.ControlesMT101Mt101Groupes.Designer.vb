Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraLayout

Partial Module Recherche
#Region "Déclaration des variables globales à l'écran"
#Region "Barre Mt101 Groupes"
    Friend WithEvents esiselectionMT101Mt101Groupes1 As EmptySpaceItem
    Friend WithEvents esiselectionMT101Mt101Groupes2 As EmptySpaceItem
    Friend WithEvents lcgselectionMT101Mt101GroupesRubriquesCommunes As LayoutControlGroup
    Friend WithEvents lciselectionMT101Mt101GroupesBoutonAppliquer As LayoutControlItem
    Friend WithEvents lciselectionMT101Mt101GroupesReference As LayoutControlItem
    Friend WithEvents pcselectionMt101Mt101Groupes As PanelControl
#End Region
#End Region
End Module
