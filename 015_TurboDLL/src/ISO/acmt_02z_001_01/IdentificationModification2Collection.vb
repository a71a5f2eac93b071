Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A list of IdentificationModification2, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class IdentificationModification2Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As IdentificationModification2) As IdentificationModification2
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As IdentificationModification2
            Get
                Return CType(MyBase.Item(index), IdentificationModification2)
            End Get
            Set(value As IdentificationModification2)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
