' Declares two empty layout spacer items and a panel control as module-level WithEvents fields of
' Recherche, so any Handles clause in the module can bind to their events.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports TurboDLL.TurboMaths
Imports TurboDLL.Finance
Imports TurboDLL.TurboBase
Imports TurboDLL.TurboDates
Imports TurboDLL.TurboConvert
Imports System.Reflection
Partial Module Recherche
    Friend WithEvents esisearchPrelEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchPrelEnAttentesearchnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchPrelEnAttente As DevExpress.XtraEditors.PanelControl

End Module
