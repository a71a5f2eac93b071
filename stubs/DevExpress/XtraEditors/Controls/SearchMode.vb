' Stand-in for DevExpress.XtraEditors.Controls.SearchMode.
Namespace DevExpress.XtraEditors.Controls
    Public Enum SearchMode
        None
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum
End Namespace
