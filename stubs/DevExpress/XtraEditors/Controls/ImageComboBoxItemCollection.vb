' Stand-in for DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection: the items of an
' image combo box, found by the value they stand for.
Namespace DevExpress.XtraEditors.Controls
    Public Class ImageComboBoxItemCollection
        Inherits ComboBoxItemCollection

        Public Overloads Sub AddRange(ByVal items As ImageComboBoxItem())
            MyBase.AddRange(items)
        End Sub

        ' The item standing for a value; numbers of any type match by value.
        Public Function GetItem(ByVal value As Object) As ImageComboBoxItem
            For Each o In Me
                Dim it = TryCast(o, ImageComboBoxItem)
                If it Is Nothing Then Continue For
                If Object.Equals(it.Value, value) Then Return it
                If it.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso Not TypeOf value Is DBNull _
                   AndAlso Convert.ToString(it.Value) = Convert.ToString(value) Then Return it
            Next
            Return Nothing
        End Function
    End Class
End Namespace
