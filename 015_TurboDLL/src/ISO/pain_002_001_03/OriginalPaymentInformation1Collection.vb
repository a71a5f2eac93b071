Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A list of OriginalPaymentInformation1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class OriginalPaymentInformation1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As OriginalPaymentInformation1) As OriginalPaymentInformation1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As OriginalPaymentInformation1
            Get
                Return CType(MyBase.Item(index), OriginalPaymentInformation1)
            End Get
            Set(value As OriginalPaymentInformation1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
