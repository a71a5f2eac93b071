' Stand-in for DevExpress.XtraCharts.SolidFillOptions: a plain fill.
Namespace DevExpress.XtraCharts
    Public Class SolidFillOptions
        Inherits FillOptionsBase
    End Class
End Namespace
