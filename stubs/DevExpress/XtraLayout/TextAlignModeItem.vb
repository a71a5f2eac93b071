' Stand-in for DevExpress.XtraLayout.TextAlignModeItem: how a layout item sizes its text.
Namespace DevExpress.XtraLayout
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
        AlignInGroups
        AlignInLayoutControl
    End Enum
End Namespace
