' Stand-in for DevExpress.XtraReports.UI.SummaryFunc: the function of a label's summary.
Namespace DevExpress.XtraReports.UI
    Public Enum SummaryFunc
        Avg
        Count
        Custom
        DAvg
        DCount
        DStdDev
        DStdDevP
        DSum
        DVar
        DVarP
        Max
        Median
        Min
        Percentage
        RecordNumber
        RunningSum
        StdDev
        StdDevP
        Sum
        Var
        VarP
    End Enum
End Namespace
