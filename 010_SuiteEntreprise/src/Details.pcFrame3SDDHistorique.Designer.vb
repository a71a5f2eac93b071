Module Details

    Friend WithEvents pcFrame3SDDHistorique As DevExpress.XtraEditors.PanelControl

End Module
