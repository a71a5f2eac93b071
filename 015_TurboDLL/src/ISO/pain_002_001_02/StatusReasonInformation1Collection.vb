Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A list of StatusReasonInformation1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class StatusReasonInformation1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As StatusReasonInformation1) As StatusReasonInformation1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As StatusReasonInformation1
            Get
                Return CType(MyBase.Item(index), StatusReasonInformation1)
            End Get
            Set(value As StatusReasonInformation1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
