' Stand-in for DevExpress.XtraReports.UI.XRTable: rows of cells; the renderer shares the table's
' height between rows and each row's width between cells by their Weight.
Namespace DevExpress.XtraReports.UI
    Public Class XRTable
        Inherits XRControl

        Protected Overrides Function CreateControls() As XRControlCollection
            Return New XRTableRowCollection(Me)
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Rows As XRTableRowCollection
            Get
                Return CType(Controls, XRTableRowCollection)
            End Get
        End Property

        Public Sub AdjustSize()
        End Sub
    End Class
End Namespace
