Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A list of AccountStatement2, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class AccountStatement2Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As AccountStatement2) As AccountStatement2
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As AccountStatement2
            Get
                Return CType(MyBase.Item(index), AccountStatement2)
            End Get
            Set(value As AccountStatement2)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
