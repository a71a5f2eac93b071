' Stand-in for DevExpress.XtraCharts.AxisLabel: the labels along an axis.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Its settings are never drawn, unlike DevExpress axis labels.
    ''' </summary>
    Public Class AxisLabel
        Inherits ChartElement

        Public Property Font As Font
        Public Property Staggered As Boolean = False
        Public Property BeginText As String = ""
        Public Property EndText As String = ""
        Public Property Antialiasing As Boolean = False
        Public Property Angle As Integer = 0
        Public Property Visible As Boolean = True
        Public Property TextColor As Color = Color.Empty
        Public Property TextPattern As String = ""
        Public Property MaxWidth As Integer = 0
    End Class
End Namespace
