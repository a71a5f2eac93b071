' Stand-in for DevExpress.XtraReports.UI.GroupUnion: how a group is kept on one page.
Namespace DevExpress.XtraReports.UI
    Public Enum GroupUnion
        None
        WholePage
        WithFirstDetail
    End Enum
End Namespace
