' Stand-in for DevExpress.XtraEditors.Controls.ResizeMode: how a drop-down is resized.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ResizeMode
        [Default]
        FrameResize
        LiveResize
    End Enum
End Namespace
