Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A list of NumberOfTransactionsPerStatus1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class NumberOfTransactionsPerStatus1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As NumberOfTransactionsPerStatus1) As NumberOfTransactionsPerStatus1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As NumberOfTransactionsPerStatus1
            Get
                Return CType(MyBase.Item(index), NumberOfTransactionsPerStatus1)
            End Get
            Set(value As NumberOfTransactionsPerStatus1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
