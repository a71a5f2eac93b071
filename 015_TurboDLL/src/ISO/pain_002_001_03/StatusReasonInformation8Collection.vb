Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A list of StatusReasonInformation8, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class StatusReasonInformation8Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As StatusReasonInformation8) As StatusReasonInformation8
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As StatusReasonInformation8
            Get
                Return CType(MyBase.Item(index), StatusReasonInformation8)
            End Get
            Set(value As StatusReasonInformation8)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
