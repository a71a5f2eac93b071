' Stand-in for DevExpress.XtraBars.BarMdiMenuMergeStyle: when an MDI child's menu merges into the main one.
Namespace DevExpress.XtraBars
    Public Enum BarMdiMenuMergeStyle
        Always
        WhenChildActivated
        OnlyWhenChildMaximized
        Never
    End Enum
End Namespace
