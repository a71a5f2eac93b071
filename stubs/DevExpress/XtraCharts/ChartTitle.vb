' Stand-in for DevExpress.XtraCharts.ChartTitle: a title above, below or beside a chart.
Namespace DevExpress.XtraCharts
    Public Class ChartTitle
        Inherits TitleBase

        Public Property Dock As ChartTitleDockStyle = ChartTitleDockStyle.Top
        Public Property Alignment As StringAlignment = StringAlignment.Center
        Public Property WordWrap As Boolean = False
        Public Property Indent As Integer = 5
        Public Property MaxLineCount As Integer = 0

        Public Property Lines As String()
            Get
                Return Text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            End Get
            Set(ByVal value As String())
                Text = String.Join(vbCrLf, value)
            End Set
        End Property
    End Class
End Namespace
