' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewCard: the card of a layout view: the
' fields of its columns, in groups.
Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewCard
        Inherits DevExpress.XtraLayout.LayoutControlGroup

        ' The fields of the card, in its groups too.
        Friend Function Fields() As List(Of LayoutViewField)
            Dim result As New List(Of LayoutViewField)
            Collect(Me, result)
            Return result
        End Function

        Private Shared Sub Collect(ByVal g As DevExpress.XtraLayout.LayoutControlGroup, ByVal result As List(Of LayoutViewField))
            For Each it In g.Items
                If TypeOf it Is LayoutViewField Then result.Add(CType(it, LayoutViewField))
                If TypeOf it Is DevExpress.XtraLayout.LayoutControlGroup Then Collect(CType(it, DevExpress.XtraLayout.LayoutControlGroup), result)
            Next
        End Sub
    End Class
End Namespace
