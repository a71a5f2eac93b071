' Stand-in for DevExpress.XtraEditors.LabelAutoSizeMode.
Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
End Namespace
