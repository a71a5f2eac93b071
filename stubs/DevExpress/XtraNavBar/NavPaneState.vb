' Stand-in for DevExpress.XtraNavBar.NavPaneState: whether a navigation pane is expanded or collapsed to its images.
Namespace DevExpress.XtraNavBar
    Public Enum NavPaneState
        Expanded
        Collapsed
    End Enum
End Namespace
