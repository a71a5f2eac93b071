' Stand-in for DevExpress.XtraEditors.Controls.ProgressKind.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ProgressKind
        Horizontal
        Vertical
    End Enum
End Namespace
