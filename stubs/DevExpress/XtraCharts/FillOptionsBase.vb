' Stand-in for DevExpress.XtraCharts.FillOptionsBase: the settings of a fill mode.
Namespace DevExpress.XtraCharts
    Public Class FillOptionsBase
        Inherits ChartElement
    End Class
End Namespace
