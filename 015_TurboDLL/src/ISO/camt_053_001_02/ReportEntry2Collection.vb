Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A list of ReportEntry2, read and written as repeated elements; an ArrayList, as the callers cast it.
    ''' </summary>
    Public Class ReportEntry2Collection
        Inherits ArrayList

        Public Overloads Function Add(ByVal obj As ReportEntry2) As ReportEntry2
            MyBase.Add(obj)
            Return obj
        End Function

        Default Public Overloads Property Item(ByVal index As Integer) As ReportEntry2
            Get
                Return CType(MyBase.Item(index), ReportEntry2)
            End Get
            Set(value As ReportEntry2)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
