' Stand-in for DevExpress.XtraEditors.SplitPanelVisibility: which panels of a split container show.
Namespace DevExpress.XtraEditors
    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum
End Namespace
