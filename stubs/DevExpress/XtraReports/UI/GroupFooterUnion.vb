' Stand-in for DevExpress.XtraReports.UI.GroupFooterUnion: how a group footer keeps with its rows.
Namespace DevExpress.XtraReports.UI
    Public Enum GroupFooterUnion
        None
        WithLastDetail
    End Enum
End Namespace
