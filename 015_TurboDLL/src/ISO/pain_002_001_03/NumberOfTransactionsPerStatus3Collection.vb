Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A list of NumberOfTransactionsPerStatus3, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class NumberOfTransactionsPerStatus3Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As NumberOfTransactionsPerStatus3) As NumberOfTransactionsPerStatus3
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As NumberOfTransactionsPerStatus3
            Get
                Return CType(MyBase.Item(index), NumberOfTransactionsPerStatus3)
            End Get
            Set(value As NumberOfTransactionsPerStatus3)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
