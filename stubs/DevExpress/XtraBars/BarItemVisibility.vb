' Stand-in for DevExpress.XtraBars.BarItemVisibility: when the links of an item are shown.
Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
End Namespace
