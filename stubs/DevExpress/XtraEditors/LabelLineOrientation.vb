' Stand-in for DevExpress.XtraEditors.LabelLineOrientation.
Namespace DevExpress.XtraEditors
    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
End Namespace
