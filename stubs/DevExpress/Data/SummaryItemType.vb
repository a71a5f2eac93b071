' Stand-in for DevExpress.Data.SummaryItemType: what a summary computes over rows.
Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
End Namespace
