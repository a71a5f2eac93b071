' Stand-in for DevExpress.XtraCharts.HotTrackEventArgs: the element of a chart under the mouse.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Object and AdditionalObject forward HitInfo's hit object and series point.
    ''' </summary>
    Public Delegate Sub HotTrackEventHandler(ByVal sender As Object, ByVal e As HotTrackEventArgs)

    Public Class HotTrackEventArgs
        Inherits EventArgs

        Public Sub New(ByVal hitInfo As ChartHitInfo)
            Me.HitInfo = hitInfo
        End Sub

        Public ReadOnly Property HitInfo As ChartHitInfo
        Public Property Cancel As Boolean

        Public ReadOnly Property [Object] As Object
            Get
                Return HitInfo.HitObject
            End Get
        End Property

        Public ReadOnly Property AdditionalObject As Object
            Get
                Return HitInfo.SeriesPoint
            End Get
        End Property
    End Class
End Namespace
