Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A list of CashBalance3, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class CashBalance3Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As CashBalance3) As CashBalance3
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As CashBalance3
            Get
                Return CType(MyBase.Item(index), CashBalance3)
            End Get
            Set(value As CashBalance3)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
