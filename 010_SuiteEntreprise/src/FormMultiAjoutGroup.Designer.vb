Partial Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlDataGrid2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDataGrid1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblElements As DevExpress.XtraEditors.LabelControl
End Class
