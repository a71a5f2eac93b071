Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A list of PaymentTransactionInformation25, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class PaymentTransactionInformation25Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As PaymentTransactionInformation25) As PaymentTransactionInformation25
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As PaymentTransactionInformation25
            Get
                Return CType(MyBase.Item(index), PaymentTransactionInformation25)
            End Get
            Set(value As PaymentTransactionInformation25)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
