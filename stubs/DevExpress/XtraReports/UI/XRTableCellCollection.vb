' Stand-in for DevExpress.XtraReports.UI.XRTableCellCollection: the cells of a table row.
Namespace DevExpress.XtraReports.UI
    Public Class XRTableCellCollection
        Inherits XRControlCollection

        Public Sub New(ByVal owner As XRTableRow)
            MyBase.New(owner)
        End Sub

        Public Overloads Sub AddRange(ByVal cells As XRTableCell())
            For Each c As XRTableCell In cells
                Add(c)
            Next
        End Sub

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As XRTableCell
            Get
                Return CType(mItems(index), XRTableCell)
            End Get
        End Property
    End Class
End Namespace
