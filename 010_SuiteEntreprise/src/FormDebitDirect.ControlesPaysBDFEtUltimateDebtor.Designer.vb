Partial Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblPaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxEuroprélèvement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents cbosUltimateDebtor As ControlUtil.ComboAlphaNum
    Friend WithEvents lblUltimateDebtor As DevExpress.XtraEditors.LabelControl

End Class
