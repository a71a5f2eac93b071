' Stand-in for DevExpress.XtraReports.UI.ValueSuppressType: what a label does with empty or
' repeated values.
Namespace DevExpress.XtraReports.UI
    Public Enum ValueSuppressType
        Leave
        Suppress
        SuppressAndShrink
        MergeByValue
        MergeByTag
    End Enum
End Namespace
