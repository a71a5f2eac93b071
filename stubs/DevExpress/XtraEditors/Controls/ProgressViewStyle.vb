' Stand-in for DevExpress.XtraEditors.Controls.ProgressViewStyle.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ProgressViewStyle
        Broken
        Solid
    End Enum
End Namespace
