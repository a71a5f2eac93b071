' Stand-in for DevExpress.XtraReports.UI.XRTableCell: a cell of a table row, a label whose width
' is its Weight's share of the row.
Namespace DevExpress.XtraReports.UI
    Public Class XRTableCell
        Inherits XRLabel

        Public Property Weight As Double = 1
        Public Property RowSpan As Integer = 1

        Public ReadOnly Property Row As XRTableRow
            Get
                Return TryCast(Parent, XRTableRow)
            End Get
        End Property
    End Class
End Namespace
