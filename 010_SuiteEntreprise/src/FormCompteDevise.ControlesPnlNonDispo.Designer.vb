Partial Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents pnlNonDispo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
