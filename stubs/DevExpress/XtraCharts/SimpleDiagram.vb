' Stand-in for DevExpress.XtraCharts.SimpleDiagram: the diagram of pies, laid out side by side.
Namespace DevExpress.XtraCharts
    Public Class SimpleDiagram
        Inherits Diagram

        Public Property Dimension As Integer = 3
        Public Property LayoutDirection As Integer = 0
    End Class
End Namespace
