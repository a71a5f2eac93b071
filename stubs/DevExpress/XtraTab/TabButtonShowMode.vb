' Stand-in for DevExpress.XtraTab.TabButtonShowMode: when the buttons beside the tab headers show.
Namespace DevExpress.XtraTab
    Public Enum TabButtonShowMode
        [Default]
        Always
        WhenNeeded
        Never
    End Enum
End Namespace
