' Stand-in for DevExpress.XtraReports.Parameters.ParameterCollection: the parameters of a report.
Namespace DevExpress.XtraReports.Parameters
    Public Class ParameterCollection
        Inherits List(Of Parameter)

        Public Overloads Sub AddRange(ByVal parameters As Parameter())
            MyBase.AddRange(parameters)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Parameter
            Get
                Return Find(Function(p) p.Name = name)
            End Get
        End Property
    End Class
End Namespace
