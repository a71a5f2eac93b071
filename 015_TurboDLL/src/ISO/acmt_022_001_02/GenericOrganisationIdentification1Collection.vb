Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' A list of GenericOrganisationIdentification1, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class GenericOrganisationIdentification1Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As GenericOrganisationIdentification1) As GenericOrganisationIdentification1
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As GenericOrganisationIdentification1
            Get
                Return CType(MyBase.Item(index), GenericOrganisationIdentification1)
            End Get
            Set(value As GenericOrganisationIdentification1)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
