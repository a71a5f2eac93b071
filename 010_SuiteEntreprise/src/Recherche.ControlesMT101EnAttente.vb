' Fields for the MT101EnAttente search controls, held in the Recherche module: a layout control
' with a date combo box, its group, item and spacers, plus a panel. WithEvents lets Handles
' clauses attach event handlers to them.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Data.SqlClient

Partial Module Recherche

    Friend WithEvents lcsearchMT101EnAttente As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' This combo box is the only input control among these fields.
    ''' </summary>
    Friend WithEvents cbosearchMT101EnAttentePourLaDate As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgsearchMT101EnAttente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchMT101EnAttentePourLaDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchMT101EnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchMT101EnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchMT101EnAttenteSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchMt101EnAttente As DevExpress.XtraEditors.PanelControl

End Module
