' Stand-in for DevExpress.XtraReports.UI.XRTableRowCollection: the rows of a table.
Namespace DevExpress.XtraReports.UI
    Public Class XRTableRowCollection
        Inherits XRControlCollection

        Public Sub New(ByVal owner As XRTable)
            MyBase.New(owner)
        End Sub

        Public Overloads Sub AddRange(ByVal rows As XRTableRow())
            For Each r As XRTableRow In rows
                Add(r)
            Next
        End Sub

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As XRTableRow
            Get
                Return CType(mItems(index), XRTableRow)
            End Get
        End Property

        Public ReadOnly Property FirstRow As XRTableRow
            Get
                Return If(Count = 0, Nothing, Item(0))
            End Get
        End Property

        Public ReadOnly Property LastRow As XRTableRow
            Get
                Return If(Count = 0, Nothing, Item(Count - 1))
            End Get
        End Property
    End Class
End Namespace
