Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A list of String, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class AddtlStsRsnInfCollection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As String) As String
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As String
            Get
                Return CType(MyBase.Item(index), String)
            End Get
            Set(value As String)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
