' Stand-in for DevExpress.XtraCharts.ConstantLineCollection: the constant lines of an axis.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Lists constant lines, found by name.
    ''' </summary>
    Public Class ConstantLineCollection
        Inherits List(Of ConstantLine)

        Public Overloads Sub AddRange(ByVal lines As ConstantLine())
            MyBase.AddRange(lines)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ConstantLine
            Get
                Return Find(Function(l) l.Name = name)
            End Get
        End Property
    End Class
End Namespace
