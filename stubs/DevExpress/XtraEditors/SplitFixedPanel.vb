' Stand-in for DevExpress.XtraEditors.SplitFixedPanel: which panel of a split container keeps its
' size when the container is resized.
Namespace DevExpress.XtraEditors
    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum
End Namespace
