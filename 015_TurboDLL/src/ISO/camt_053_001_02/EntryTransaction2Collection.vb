Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A list of EntryTransaction2, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class EntryTransaction2Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As EntryTransaction2) As EntryTransaction2
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As EntryTransaction2
            Get
                Return CType(MyBase.Item(index), EntryTransaction2)
            End Get
            Set(value As EntryTransaction2)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
