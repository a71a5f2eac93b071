' Stand-in for DevExpress.XtraCharts.ValueDataMemberCollection: the data fields that give a bound
' series its values.
Namespace DevExpress.XtraCharts
    Public Class ValueDataMemberCollection
        Inherits List(Of String)

        Public Overloads Sub AddRange(ByVal members As String())
            MyBase.AddRange(members)
        End Sub

        Public Overloads Sub Add(ByVal member As String)
            MyBase.Add(member)
        End Sub
    End Class
End Namespace
