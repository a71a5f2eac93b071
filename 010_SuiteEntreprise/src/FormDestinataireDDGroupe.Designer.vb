Partial Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
