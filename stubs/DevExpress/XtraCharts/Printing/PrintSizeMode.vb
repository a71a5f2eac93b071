' Stand-in for DevExpress.XtraCharts.Printing.PrintSizeMode: how a chart fits the printed page.
Namespace DevExpress.XtraCharts.Printing
    Public Enum PrintSizeMode
        None
        Stretch
        Zoom
    End Enum
End Namespace
