Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' A list of GenericPersonIdentification1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class GenericPersonIdentification1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As GenericPersonIdentification1) As GenericPersonIdentification1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As GenericPersonIdentification1
            Get
                Return CType(MyBase.Item(index), GenericPersonIdentification1)
            End Get
            Set(value As GenericPersonIdentification1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
