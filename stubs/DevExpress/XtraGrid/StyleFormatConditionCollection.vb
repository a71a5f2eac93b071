' Stand-in for DevExpress.XtraGrid.StyleFormatConditionCollection: the format conditions of a view.
Namespace DevExpress.XtraGrid
    Public Class StyleFormatConditionCollection
        Inherits ObjectModel.Collection(Of StyleFormatCondition)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal conditions As StyleFormatCondition())
            For Each c In conditions
                Items.Add(c)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As StyleFormatCondition)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
