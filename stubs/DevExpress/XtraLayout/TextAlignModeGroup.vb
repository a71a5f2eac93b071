' Stand-in for DevExpress.XtraLayout.TextAlignModeGroup: how a layout group sizes its items' text.
Namespace DevExpress.XtraLayout
    Public Enum TextAlignModeGroup
        UseParentOptions
        AlignLocal
        AlignWithChildren
        AutoSize
        CustomSize
    End Enum
End Namespace
