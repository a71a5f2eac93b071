Partial Public Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents gbxDuree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCache As ControlUtil.TextboxNum
    Friend WithEvents PanelSep2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkRecurrence As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtnumNbEcr As ControlUtil.TextboxNum
    Friend WithEvents radDureeDernierEcr As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDureeNbTotalEcr As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxRecurrence As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboPerodicite As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents pnlPerodicite As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCommentaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCommentaire As ControlUtil.TextboxAlphaNum
End Class
