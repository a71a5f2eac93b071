Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A list of PaymentTransactionInformation1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class PaymentTransactionInformation1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As PaymentTransactionInformation1) As PaymentTransactionInformation1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As PaymentTransactionInformation1
            Get
                Return CType(MyBase.Item(index), PaymentTransactionInformation1)
            End Get
            Set(value As PaymentTransactionInformation1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
