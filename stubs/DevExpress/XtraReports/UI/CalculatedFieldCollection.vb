' Stand-in for DevExpress.XtraReports.UI.CalculatedFieldCollection: the calculated fields of a
' report.
Namespace DevExpress.XtraReports.UI
    Public Class CalculatedFieldCollection
        Inherits List(Of CalculatedField)

        Public Overloads Sub AddRange(ByVal fields As CalculatedField())
            MyBase.AddRange(fields)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As CalculatedField
            Get
                Return Find(Function(f) f.Name = name)
            End Get
        End Property
    End Class
End Namespace
