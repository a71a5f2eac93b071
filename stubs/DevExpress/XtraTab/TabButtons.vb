' Stand-in for DevExpress.XtraTab.TabButtons: the buttons beside the tab headers.
Namespace DevExpress.XtraTab
    <Flags>
    Public Enum TabButtons
        None = 0
        Prev = 1
        [Next] = 2
        Close = 4
        [Default] = 8
    End Enum
End Namespace
