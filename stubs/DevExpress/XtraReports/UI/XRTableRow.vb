' Stand-in for DevExpress.XtraReports.UI.XRTableRow: a row of table cells.
Namespace DevExpress.XtraReports.UI
    Public Class XRTableRow
        Inherits XRControl

        Protected Overrides Function CreateControls() As XRControlCollection
            Return New XRTableCellCollection(Me)
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Cells As XRTableCellCollection
            Get
                Return CType(Controls, XRTableCellCollection)
            End Get
        End Property

        Public Property Weight As Double = 1

        Public ReadOnly Property Table As XRTable
            Get
                Return TryCast(Parent, XRTable)
            End Get
        End Property
    End Class
End Namespace
