' Stand-in for DevExpress.XtraCharts.Printing.ChartOptionsPrint: how a chart is printed.
Namespace DevExpress.XtraCharts.Printing
    Public Class ChartOptionsPrint
        Public Property SizeMode As PrintSizeMode = PrintSizeMode.None
        Public Property ImageFormat As Integer
    End Class
End Namespace
