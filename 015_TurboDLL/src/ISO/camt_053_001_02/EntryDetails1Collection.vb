Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A list of EntryDetails1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class EntryDetails1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As EntryDetails1) As EntryDetails1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As EntryDetails1
            Get
                Return CType(MyBase.Item(index), EntryDetails1)
            End Get
            Set(value As EntryDetails1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
