' Stand-in for DevExpress.XtraReports.UI.GroupField: a data field that groups or sorts rows.
Namespace DevExpress.XtraReports.UI
    Public Class GroupField
        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String)
            Me.New(fieldName, XRColumnSortOrder.Ascending)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub

        Public Property FieldName As String = ""
        Public Property SortOrder As XRColumnSortOrder = XRColumnSortOrder.Ascending
    End Class
End Namespace
