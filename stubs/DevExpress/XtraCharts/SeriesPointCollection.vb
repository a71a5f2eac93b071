' Stand-in for DevExpress.XtraCharts.SeriesPointCollection: the points of a series; a change
' redraws the chart.
Namespace DevExpress.XtraCharts
    Public Class SeriesPointCollection
        Inherits List(Of SeriesPoint)

        Friend Owner As SeriesBase

        Public Overloads Function Add(ByVal point As SeriesPoint) As Integer
            MyBase.Add(point)
            Changed()
            Return Count - 1
        End Function

        Public Overloads Sub AddRange(ByVal points As SeriesPoint())
            MyBase.AddRange(points)
            Changed()
        End Sub

        Public Overloads Sub Clear()
            MyBase.Clear()
            Changed()
        End Sub

        Public Overloads Sub Remove(ByVal point As SeriesPoint)
            MyBase.Remove(point)
            Changed()
        End Sub

        ''' <summary>
        ''' This is empty in this stub, so each change still redraws, whereas DevExpress holds
        ''' updates until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            Changed()
        End Sub

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class
End Namespace
