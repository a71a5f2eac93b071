' Stand-in for DevExpress.XtraCharts.ChartElement: the base of the parts of a chart (series,
' views, labels, diagram...). Their settings are kept as set; they may be cloned with the chart.
Namespace DevExpress.XtraCharts
    Public Class ChartElement
        Implements ISupportInitialize, ICloneable

        Public Property Tag As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' A copy of the element with the same settings (nested elements are shared).
        Public Overridable Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function
    End Class
End Namespace
